' Builds a Request from a rule, a theorem, a parameter order and three given values, then checks
' only that it implements IRequest; the stored values are never read back.
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces

Namespace UnitTests
<TestFixture()>
Public Class RequestTest

    <Test()>
    Public Sub Create_an_Instance_Request()
        'Arrange
        Dim myGivens() As Double = {60, 60, 60}
        'Act
        Dim request As IRequest = New Request(MathRule.Sine, Theorem.SideSideAngle, RequestParameters.BCA, myGivens)
        'Assert
        Assert.IsInstanceOf(Of IRequest)(request)
    End Sub

End Class
End Namespace
