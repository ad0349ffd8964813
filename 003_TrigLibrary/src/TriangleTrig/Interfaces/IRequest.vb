Namespace TriangleTrig.Interfaces
''' <summary>
    ''' Method that handles the solving of a triangle.
    ''' </summary>
    Public Interface IRequest
        ''' <summary>
        ''' The math rule that will be used to solve the triangle.
        ''' </summary>
        ReadOnly Property MathRule() As MathRule
        ''' <summary>
        ''' The theorem that will be used to solve the triangle.
        ''' </summary>
        ReadOnly Property Theorem() As Theorem
        ''' <summary>
        ''' The order of which the triangle will be arranged.
        ''' </summary>
        ReadOnly Property TriangleProperties() As RequestParameters
        ''' <summary>
        ''' The order of which the given values will be received.
        ''' </summary>
        ReadOnly Property KnownValues() As Double()
    End Interface
End Namespace
