Namespace TriangleTrig

''' <summary>
''' Side_X is opposite Angle_X. Angles are in degrees.
''' </summary>
Public Interface ITriangle
    Property Side_A() As Double
    Property Side_B() As Double
    Property Side_C() As Double
    Property Angle_A() As Double
    Property Angle_B() As Double
    Property Angle_C() As Double
End Interface

''' <summary>
''' A value type. Only the constructor rounds, so values written through the setters are stored
''' unrounded.
''' </summary>
Public Structure Triangle
    Implements ITriangle

    ''' <summary>
    ''' Creates a triangle that holds the properties of the triangle
    ''' </summary>
    ''' <param name="sideA">The opposite side of the angle.</param>
    ''' <param name="sideB">The adjacent side of the angle.</param>
    ''' <param name="sideC">Three sides of a triangle</param>
    ''' <param name="degAngleA">Angle opposite of sideA(Given in degrees).</param>
    ''' <param name="degAngleB">Angle opposite of sideB(Given in degrees).</param>
    ''' <param name="degAngleC">Angle opposite of sideC(Given in degrees).</param>
    ''' <remarks>Created from a Factory class.</remarks>
    Sub New(ByVal sideA As Double, _
            ByVal sideB As Double, _
            ByVal sideC As Double, _
            ByVal degAngleA As Double, _
            ByVal degAngleB As Double, _
            ByVal degAngleC As Double)
        ' Every value is rounded here. Solver results therefore reach callers already rounded.
        _sideA = DecimalHelper.RoundedDefaultValue(sideA)
        _sideB = DecimalHelper.RoundedDefaultValue(sideB)
        _sideC = DecimalHelper.RoundedDefaultValue(sideC)
        _angleA = DecimalHelper.RoundedDefaultValue(degAngleA)
        _angleB = DecimalHelper.RoundedDefaultValue(degAngleB)
        _angleC = DecimalHelper.RoundedDefaultValue(degAngleC)
    End Sub

#Region "Properties"
    Private _sideA As Double

    Public Property Side_A() As Double Implements ITriangle.Side_A
        Get
            Return _sideA
        End Get
        Set(value As Double)
            _sideA = value
        End Set
    End Property

    Private _sideB As Double

    Public Property Side_B() As Double Implements ITriangle.Side_B
        Get
            Return _sideB
        End Get
        Set(value As Double)
            _sideB = value
        End Set
    End Property

    Private _sideC As Double

    Public Property Side_C() As Double Implements ITriangle.Side_C
        Get
            Return _sideC
        End Get
        Set(value As Double)
            _sideC = value
        End Set
    End Property

    ''' <summary>
    ''' Angle opposite from sideA
    ''' </summary>
    Private _angleA As Double

    Public Property Angle_A() As Double Implements ITriangle.Angle_A
        Get
            Return _angleA
        End Get
        Set(value As Double)
            _angleA = value
        End Set
    End Property

    ''' <summary>
    ''' Angle opposite from sideB
    ''' </summary>
    Private _angleB As Double

    Public Property Angle_B() As Double Implements ITriangle.Angle_B
        Get
            Return _angleB
        End Get
        Set(value As Double)
            _angleB = value
        End Set
    End Property

    ''' <summary>
    ''' Angle opposite from sideC
    ''' </summary>
    Private _angleC As Double

    Public Property Angle_C() As Double Implements ITriangle.Angle_C
        Get
            Return _angleC
        End Get
        Set(value As Double)
            _angleC = value
        End Set
    End Property
#End Region

#Region "Public"

    ''' <summary>
    ''' Displays information to user.
    ''' </summary>
    ''' <returns>Information about the current instance of the triangle.</returns>
    ''' <remarks>Used primarily for debugging.</remarks>
    Public Overrides Function ToString() As String
        ' Shows the stored values, which are rounded only if they came through the constructor.
        Return String.Format("side A: {0}, side B: {1}, side C: {2}, " & _
                              "angle A: {3}, angle B: {4}, angle C: {5}", _
                              Side_A, Side_B, Side_C, Angle_A, Angle_B, Angle_C)
    End Function
#End Region
End Structure
End Namespace
