Namespace TriangleTrig
''' <summary>
''' Plain list wrapper. Attach does no null or duplicate check.
''' </summary>
Public Class Solution
    Implements ISolution(Of ITriangle)

    ''' <summary>
    ''' List of solutions/triangles.
    ''' </summary>
    Private _answers As New List(Of ITriangle)

    ''' <summary>
    ''' Gets a list of solutions.
    ''' </summary>
    ''' <value>An enumerable collection.</value>
    ''' <returns>Allows the user to iterate through the list of solutions.</returns>
    ''' <remarks>Avoid adding items directly to the list.  Instead use the 
    ''' Attach method.</remarks>
    Public ReadOnly Property Items() As IEnumerable(Of ITriangle) Implements ISolution(Of ITriangle).Items
        Get
            ' Returns the list itself, so a held reference reflects later Clear and Attach calls.
            Return _answers
        End Get
    End Property

    ''' <summary>
    ''' Adds the solution to the solution list.
    ''' </summary>
    ''' <param name="solvedTriangle">The solution.</param>
    Public Sub Attach(solvedTriangle As ITriangle) Implements ISolution(Of ITriangle).Attach
        ' Nothing from the factory's None case is stored like any other entry.
        _answers.Add(solvedTriangle)
    End Sub

    ''' <summary>
    ''' Removes all of the items from the list.
    ''' </summary>
    Public Sub Clear() Implements ISolution(Of ITriangle).Clear
        _answers.Clear()
    End Sub

    ''' <summary>
    ''' Checks to see if its empty.
    ''' </summary>
    ''' <returns>True if empty, otherwise false.</returns>
    Public Function IsEmpty() As Boolean Implements ISolution(Of ITriangle).IsEmpty
        ' True before the first Attach and after Clear.
        If Items.Count = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
End Namespace
