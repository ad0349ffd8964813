Namespace TriangleTrig
''' <summary>
''' The solvers clear and then attach, so an instance holds only the last solve's triangles.
''' </summary>
Public Interface ISolution(Of T)
    ''' <summary>
    ''' Adds the solution to the solution list.
    ''' </summary>
    ''' <param name="solvedTriangle">The solution.</param>
    Sub Attach(ByVal solvedTriangle As T)

    ''' <summary>
    ''' Removes all of the items from the list.
    ''' </summary>
    Sub Clear()

    ''' <summary>
    ''' Checks to see if its empty.
    ''' </summary>
    ''' <returns>True if empty, otherwise false.</returns>
    Function IsEmpty() As Boolean

    ''' <summary>
    ''' Gets a list of solutions.
    ''' </summary>
    ReadOnly Property Items() As IEnumerable(Of T)
End Interface
End Namespace
