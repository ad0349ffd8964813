' Checks only that an NSubstitute fake of IRequest can be created and is seen as an IRequest; no
' member of the fake is called.
Imports NSubstitute
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces

Namespace IntegrationTests
<TestFixture()>
Public Class FormTest

    <Test()>
    Public Sub Create_Request_Object()
        'Arrange
        Dim request As IRequest = Substitute.For(Of IRequest)()
        'Act

        'Assert
        Assert.IsInstanceOf(Of IRequest)(request)
    End Sub
End Class
End Namespace
