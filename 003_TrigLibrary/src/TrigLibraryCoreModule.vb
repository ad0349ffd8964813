' Ninject bindings from the solution and law interfaces to concrete classes, so resolving SineRule
' injects a Solution.
Imports Ninject.Modules
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces

Public Class TrigLibraryCoreModule
    Inherits NinjectModule

    Public Overrides Sub Load()
        Bind(Of ISolution(Of ITriangle)).To(Of Solution)()
        Bind(Of ISineLaw).To(Of SineRule)()
        Bind(Of ICosineLaw).To(Of CosineRule)()
    End Sub
End Class
