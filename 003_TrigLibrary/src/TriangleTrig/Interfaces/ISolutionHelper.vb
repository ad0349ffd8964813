Namespace TriangleTrig.Interfaces

''' <summary>
''' Provides base capabilities for a solving class.
''' </summary>
Public Interface ISolutionHelper

    ''' <summary>
    ''' Notifies when the solving has completed.
    ''' </summary>
    ''' <param name="sender">The object that raised the event.</param>
    ''' <param name="e">The solution that will be passed to the handler.</param>
    Event SolvingShape(sender As Object, e As SolutionEventArgs)

    ''' <summary>
    ''' Attempts to solve a triangle.
    ''' </summary>
    ''' <param name="theoremRequest">The type of theorem or combonation
    ''' of theorems that can be used to solve the triangle.</param>
    ''' <param name="shapePropertiesRequest">The order that the values will be
    ''' place in the new triangle.</param>
    ''' <param name="knownValues">The sides and angles known in the given
    ''' triangle.</param>
    Sub SolveShape(ByVal theoremRequest As Theorem, _
                   ByVal shapePropertiesRequest As RequestParameters, _
                   ByVal knownValues() As Double)
End Interface
End Namespace
