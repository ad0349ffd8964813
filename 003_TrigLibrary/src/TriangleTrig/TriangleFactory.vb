Namespace TriangleTrig


''' <summary>
''' Rearranges solver output into the letter order of a RequestParameters value.
''' </summary>
Public NotInheritable Class TriangleFactory

#Region "Public"

    ''' <summary>
    ''' Creates an ITriangle of the given input.
    ''' </summary>
    ''' <param name="sideA">The side that will be assigned to the triangle.</param>
    ''' <param name="sideB">The side that will be assigned to the triangle.</param>
    ''' <param name="sideC">The side that will be assigned to the triangle.</param>
    ''' <param name="angleA">The angle that will be assigned to the triangle.</param>
    ''' <param name="angleB">The angle that will be assigned to the triangle.</param>
    ''' <param name="angleC">The angle that will be assigned to the triangle.</param>
    ''' <param name="userRequest">A type of RequestParameter enumeration that will be
    ''' used to determine how the parameters will be used to build triangles.</param>
    ''' <returns>An ITriangle</returns>
    ''' <remarks>Three sides and three angles must be passed to ensure proper
    ''' inheritance.  Otherwise interface won't get implemented and an error
    ''' will be thrown.  This is due to the constraints of a structure.  Sides 
    ''' must be paired with their opposite angles.</remarks>
    Public Shared Function CreateTriangle(ByVal sideA As Double, _
                                          ByVal sideB As Double, _
                                          ByVal sideC As Double, _
                                          ByVal angleA As Double, _
                                          ByVal angleB As Double, _
                                          ByVal angleC As Double, _
                                          ByVal userRequest As RequestParameters) As ITriangle
        ' Sides and angles get the same permutation in every case, so each side stays opposite its
        ' angle. CAC and CAB both keep the input order. ABA and ABC apply the same rotation, as do
        ' BCB and BCA. Example: ABA turns (s1, s2, s3) into Side_A s3, Side_B s1, Side_C s2.
        Select Case userRequest
            Case RequestParameters.BAB
                Return New Triangle(sideA, sideC, sideB, angleA, angleC, angleB)
            Case RequestParameters.CAC
                Return New Triangle(sideA, sideB, sideC, angleA, angleB, angleC)
            Case RequestParameters.ABA
                Return New Triangle(sideC, sideA, sideB, angleC, angleA, angleB)
            Case RequestParameters.CBC
                Return New Triangle(sideB, sideA, sideC, angleB, angleA, angleC)
            Case RequestParameters.ACA
                Return New Triangle(sideC, sideB, sideA, angleC, angleB, angleA)
            Case RequestParameters.BCB
                Return New Triangle(sideB, sideC, sideA, angleB, angleC, angleA)
            Case RequestParameters.CAB
                Return New Triangle(sideA, sideB, sideC, angleA, angleB, angleC)
            Case RequestParameters.ABC
                Return New Triangle(sideC, sideA, sideB, angleC, angleA, angleB)
            Case RequestParameters.BCA
                Return New Triangle(sideB, sideC, sideA, angleB, angleC, angleA)
            Case RequestParameters.None
                ' None returns Nothing instead of throwing, and the solvers attach that Nothing to
                ' their solution.
                Return Nothing
        End Select
        ' Reached only by values outside the enum, such as cast integers.
        Throw New Exception("Error creating triangle")
    End Function

    ''' <summary>
    ''' Creates an ITriangle of the given input.
    ''' </summary>
    ''' <param name="sideA">The side that will be assigned to the triangle.</param>
    ''' <param name="sideB">The side that will be assigned to the triangle.</param>
    ''' <param name="sideC">The side that will be assigned to the triangle.</param>
    ''' <param name="angleA">The angle that will be assigned to the triangle.</param>
    ''' <param name="angleB">The angle that will be assigned to the triangle.</param>
    ''' <param name="angleC">The angle that will be assigned to the triangle.</param>
    ''' <returns>An ITriangle</returns>
    ''' <remarks>Three sides and three angles must be passed to ensure proper
    ''' inheritance.  Otherwise interface won't get implemented and an error
    ''' will be thrown.  This is due to the constraints of a structure.  Sides 
    ''' must be paired with their opposite angles.</remarks>
    Public Shared Function CreateTriangle(ByVal sideA As Double, _
                                         ByVal sideB As Double, _
                                         ByVal sideC As Double, _
                                         ByVal angleA As Double, _
                                         ByVal angleB As Double, _
                                         ByVal angleC As Double) As ITriangle

        ' No reordering. Arguments are used in the order given.
        Return New Triangle(sideA, sideB, sideC, angleA, angleB, angleC)
    End Function
#End Region
End Class
End Namespace
