' Carries one computed number, the rounded area, to SolvingTriangleArea handlers; only the
' constructor sets it.
Namespace TriangleTrig
Public Class TrianglePropertyEventArgs
        Inherits EventArgs

        Private _answer As Double
        Public ReadOnly Property Answer() As Double
            Get
                Return _answer
            End Get
        End Property

        Public Sub New(ByVal answer As Double)
            _answer = answer
        End Sub
    End Class
End Namespace
