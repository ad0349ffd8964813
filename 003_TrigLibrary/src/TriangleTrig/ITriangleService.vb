Imports TrigLibrary.TriangleTrig.Interfaces

Namespace TriangleTrig
''' <summary>
''' This interface combines all the features and functionality
''' into a single class.
''' </summary>
''' <remarks>The service will automatically handle creating a request
''' and then solving the triangle for the user.</remarks>
Public Interface ITriangleService

    ''' <summary>
    ''' Notifies if a solution is found.
    ''' </summary>
    ''' <param name="sender">The object that called the event.</param>
    ''' <param name="e">The solution found.</param>
    Event SolvingTriangle(sender As Object, e As SolutionEventArgs)

    ''' <summary>
    ''' Notifies if a solution is found.
    ''' </summary>
    ''' <param name="sender">The object that called the event.</param>
    ''' <param name="e">The solution found.</param>
    Event SolvingTriangleArea(sender As Object, e As TrianglePropertyEventArgs)

    ''' <summary>
    ''' Starts solving the triangle.
    ''' </summary>
    ''' <param name="request">The specific request.</param>
    Sub SolveTriangle(ByVal request As IRequest)
End Interface
End Namespace
