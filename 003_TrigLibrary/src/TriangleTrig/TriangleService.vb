Imports TrigLibrary.TriangleTrig.Interfaces

Namespace TriangleTrig
''' <summary>
''' Picks a rule by MathRule, creates a fresh rule per request, and relays its events with itself as
''' sender.
''' </summary>
Public Class TriangleService
    Implements ITriangleService

    ''' <summary>
    ''' Reference to a new instance of a rule.
    ''' </summary>
    Private _rule As ISolutionHelper
    ''' <summary>
    ''' Reference to a new instance of a triangle area calculation
    ''' </summary>
    Private _areaRule As ITriangleArea

    ''' <summary>
    ''' Alerts the user that a solution is found.
    ''' </summary>
    ''' <param name="sender">The object that called the event.</param>
    ''' <param name="e">The arguments that will be passed to the event.</param>
    Public Event SolvingTriangle(ByVal sender As Object, _
                                 ByVal e As SolutionEventArgs) _
                                 Implements ITriangleService.SolvingTriangle

    ''' <summary>
    ''' Alerts the user that an area was calcualted.
    ''' </summary>
    ''' <param name="send">The object that called the event.</param>
    ''' <param name="e">The arguments that are passed to the event.</param>
    Public Event SolvingTriangleArea(ByVal send As Object, _
                                     ByVal e As TrianglePropertyEventArgs) _
                                     Implements ITriangleService.SolvingTriangleArea

    Public Sub SolveTriangle(request As Interfaces.IRequest) Implements ITriangleService.SolveTriangle
        If request.MathRule = MathRule.Sine Then

            ' A new Solution per request means earlier event results are not cleared by later
            ' requests.
            _rule = New SineRule(New Solution)
            ' SineRule raises its event inside SolveShape, so the handler runs before it is
            ' removed.
            AddHandler _rule.SolvingShape, AddressOf SolutionEventHandler
            _rule.SolveShape(request.Theorem, request.TriangleProperties, request.KnownValues)
            RemoveHandler _rule.SolvingShape, AddressOf SolutionEventHandler

        ElseIf request.MathRule = MathRule.Cosine Then

            _rule = New CosineRule(New Solution)
            AddHandler _rule.SolvingShape, AddressOf SolutionEventHandler
            _rule.SolveShape(request.Theorem, request.TriangleProperties, request.KnownValues)
            RemoveHandler _rule.SolvingShape, AddressOf SolutionEventHandler

        ElseIf request.MathRule = MathRule.Area Then

            _areaRule = New TriangleArea
            AddHandler _areaRule.SolvingTriangleArea, AddressOf SolvingTriangleAreaEventHandler
            ' A theorem other than SAS, SAA or SSS throws from SolveArea.
            _areaRule.SolveArea(request.Theorem, request.KnownValues)
            RemoveHandler _areaRule.SolvingTriangleArea, AddressOf SolvingTriangleAreaEventHandler

        ElseIf request.MathRule = MathRule.None Then
            ' Enum values not listed above fall through with no event and no exception.
            Throw New Exception("No math rule was given.")
        End If
    End Sub

    ''' <summary>
    ''' Event handler.
    ''' </summary>
    ''' <param name="sender">The object calling the event.</param>
    ''' <param name="e">The solution found.</param>
    Private Sub SolutionEventHandler(ByVal sender As Object, _
                                     ByVal e As SolutionEventArgs)
        ' Wraps the same solution instance in new args.
        RaiseEvent SolvingTriangle(Me, New SolutionEventArgs(e.Solution))
    End Sub

    Private Sub SolvingTriangleAreaEventHandler(ByVal send As Object, ByVal e As TrianglePropertyEventArgs)
        RaiseEvent SolvingTriangleArea(Me, New TrianglePropertyEventArgs(e.Answer))
    End Sub
End Class
End Namespace
