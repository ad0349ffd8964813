Namespace TriangleTrig
''' <summary>
    ''' Will provide any information that needs to be passed 
    ''' from the triangle service to the event handler.
    ''' </summary>
    Public Class SolutionEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' Holds a reference to the solver's solution, so later changes to it show through.
        ''' </summary>
        Private ReadOnly _solutions As ISolution(Of ITriangle)
        Public ReadOnly Property Solution() As ISolution(Of ITriangle)
            Get
                Return _solutions
            End Get
        End Property

        Public Sub New(ByVal solutions As ISolution(Of ITriangle))
            _solutions = solutions
        End Sub
    End Class
End Namespace
