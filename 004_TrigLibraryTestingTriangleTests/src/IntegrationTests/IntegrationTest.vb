' Resolves library types through a Ninject kernel built from TrigLibraryCoreModule and checks that
' each interface maps to the expected concrete class. Every test builds its own kernel, so no
' bindings or instances carry over between tests. A failure here points at the module's bindings
' rather than at any trig calculation.
Imports Ninject
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary
Imports TrigLibrary.TriangleTrig.Interfaces

Namespace IntegrationTests
<TestFixture()>
Public Class IntegrationTest

    <Test()>
    Public Sub Should_be_able_to_get_Solution_Object_from_Ninject()
        'Arrange
        Dim ninjectKernal As New StandardKernel(New TrigLibraryCoreModule())
        Dim solution As ISolution(Of ITriangle)
        'Act
        solution = ninjectKernal.Get(Of ISolution(Of ITriangle))()
        'Assert
        Assert.IsNotNull(solution)
        ' IsInstanceOf also passes for a subclass of Solution, so this pins the binding only to
        ' that type or types derived from it.
        Assert.IsInstanceOf(Of Solution)(solution)
    End Sub

    <Test()>
    Public Sub Should_be_able_to_get_SineRule_Object_From_Ninject_Using_SineLaw_Interface()
        'Arrange
        Dim ninjectKernal As New StandardKernel(New TrigLibraryCoreModule())
        Dim sineLaw As ISineLaw
        'Act
        sineLaw = ninjectKernal.Get(Of ISineLaw)()
        'Assert
        Assert.IsNotNull(sineLaw)
        Assert.IsInstanceOf(Of SineRule)(sineLaw)
    End Sub

    <Test()>
    Public Sub Should_be_able_to_get_CosineRule_Object_From_Ninject_Using_Cosinerule_Interface()
        'Arrange
        Dim ninjectKernal As New StandardKernel(New TrigLibraryCoreModule())
        Dim cosineLaw As ICosineLaw
        'Act
        cosineLaw = ninjectKernal.Get(Of ICosineLaw)()
        'Assert
        Assert.IsNotNull(cosineLaw)
        Assert.IsInstanceOf(Of CosineRule)(cosineLaw)
    End Sub

End Class
End Namespace
