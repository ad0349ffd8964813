' Checks the Solution collection: a cleared one reports empty, Attach adds one item per call, and
' Clear removes every item. Only item counts matter here, so bare substitutes serve as triangles.
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig
Imports NSubstitute

Namespace UnitTests
<TestFixture>
Public Class SolutionsTest

    Private _solutions As ISolution(Of ITriangle)

    ''' <summary>
    ''' This runs before each test, so every test starts from an empty _solutions.
    ''' </summary>
    <SetUp()>
    Public Sub Intitialize()
        _solutions = New Solution
    End Sub


    <Test()>
    Public Sub Validate_Solution_Has_No_Answers()

        ' Uses its own local Solution rather than _solutions.
        Dim solutions As New Solution
        solutions.Clear()
        Assert.IsTrue(solutions.IsEmpty())

    End Sub

    <Test()>
    Public Sub Add_Two_Triangles_To_A_Solutions_List()

        Dim t1 = Substitute.For(Of ITriangle)()
        Dim t2 = Substitute.For(Of ITriangle)()

        _solutions.Attach(t1)
        _solutions.Attach(t2)
        Assert.That(_solutions.Items.Count(), [Is].EqualTo(2))

    End Sub

    <Test()>
    Public Sub Clear_Solutions_List()

        _solutions.Attach(Substitute.For(Of ITriangle)())
        _solutions.Attach(Substitute.For(Of ITriangle)())
        ' Confirming two items first means the emptiness check after Clear shows real removal.
        Assert.That(_solutions.Items.Count(), [Is].EqualTo(2))

        _solutions.Clear()
        Assert.IsEmpty(_solutions.Items())

    End Sub

End Class
End Namespace
