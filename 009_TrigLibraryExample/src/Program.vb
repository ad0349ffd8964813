Imports Ninject
Imports TrigLibrary
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces

Module Program
    Sub Main()
        ' Side b 10, side a 16 and angle B 30 fit two triangles.
        Dim kernel As New StandardKernel(New TrigLibraryCoreModule())
        Dim sineLaw As ISineLaw = kernel.Get(Of ISineLaw)()
        For Each triangle In sineLaw.SolveTriangle_SSA(10, 16, 30, RequestParameters.BAB).Items
            Console.WriteLine(triangle)
        Next

        ' Side 5, angle 62 and side 12: the service reports the area through its event.
        Dim service As ITriangleService = New TriangleService()
        AddHandler service.SolvingTriangleArea, Sub(sender, e) Console.WriteLine("area: {0}", e.Answer)
        service.SolveTriangle(New Request(MathRule.Area, Theorem.SideAngleSide, RequestParameters.None, {5, 62, 12}))
    End Sub
End Module
