''' <summary>
''' Converts angles between radians and degrees by scaling with 180 and Math.PI, so Math.PI radians
''' becomes 180 degrees.
''' </summary>
Public NotInheritable Class ConversionHelper
    Public Shared Function RadianToDegrees(ByVal radian As Double) As Double
        Dim degree As Double = radian * 180 / Math.PI
        Return degree
    End Function
    Public Shared Function DegreesToRadian(ByVal degrees As Double) As Double
        Dim radian As Double = (degrees * Math.PI) / 180
        Return radian
    End Function
End Class
