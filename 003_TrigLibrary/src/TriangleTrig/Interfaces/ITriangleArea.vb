' Declares area solving; the result arrives through the event, not a return value.
Namespace TriangleTrig.Interfaces
Public Interface ITriangleArea
    Event SolvingTriangleArea(ByVal sender As Object, ByVal e As TrianglePropertyEventArgs)

    Sub SolveArea(ByVal theoremRequest As Theorem, _
                  ByVal knownValues() As Double)
End Interface
End Namespace
