' Holds one solving request: the rule and theorem to apply, the triangle properties to report and
' the known measurements. Values are set only in the constructor and are exposed through read-only
' IRequest properties.
Namespace TriangleTrig
Public Class Request
    Implements Interfaces.IRequest

    Private _mathRule As MathRule
    Private _theorem As Theorem
    Private _triangleProperties As RequestParameters
    Private _knownValues() As Double

    Public Sub New(ByVal mathRule As MathRule, ByVal theorem As Theorem, ByVal requestParam As RequestParameters, ByVal triValues() As Double)
        Me._mathRule = mathRule
        Me._theorem = theorem
        Me._triangleProperties = requestParam
        ' The array is stored and returned by reference, so changes the caller makes to it after
        ' construction show through KnownValues.
        Me._knownValues = triValues
    End Sub

    Public ReadOnly Property MathRule() As MathRule Implements Interfaces.IRequest.MathRule
        Get
            Return _mathRule
        End Get

    End Property

    Public ReadOnly Property Theorem() As Theorem Implements Interfaces.IRequest.Theorem
        Get
            Return _theorem
        End Get
    End Property

    Public ReadOnly Property TriangleProperties() As RequestParameters Implements Interfaces.IRequest.TriangleProperties
        Get
            Return _triangleProperties
        End Get
    End Property

    Public ReadOnly Property KnownValues() As Double() Implements Interfaces.IRequest.KnownValues
        Get
            Return _knownValues
        End Get
    End Property
End Class
End Namespace
