Public NotInheritable Class TrigHelper

#Region "Public"

    ''' <summary>
    ''' Gets the sine value using the proper conversion of degrees into radians.
    ''' </summary>
    ''' <param name="degrees">An angle given in degrees.</param>
    ''' <returns>The sine value.</returns>
    ''' <remarks>To convert degrees into radians, must
    ''' calculate Pi / 180(ex. 180 / 180) * degree.  The conversion must 
    ''' be done in order for the .NET Math method to calculate correct.</remarks>
    Public Shared Function GetSine(ByVal degrees As Double) As Double
        ' Math.Sin takes radians, so degrees are converted first. Example: 30 gives 0.5. Sin 180
        ' comes out as a tiny nonzero value, not 0.
        Dim rad = ConversionHelper.DegreesToRadian(degrees)
        Return System.Math.Sin(rad)
    End Function

    ''' <summary>
    ''' Gets the cosine value using the proper conversion of degrees into radians.
    ''' </summary>
    ''' <param name="degrees">An angle given in degrees.</param>
    ''' <returns>The cosine value.</returns>
    ''' <remarks>To convert degrees into radians, must
    ''' calculate Pi / 180(ex. 180 / 180) * degree.  The conversion must
    ''' be done in order for the .NET Math method to calculate correct.</remarks>
    Public Shared Function GetCosine(ByVal degrees As Double) As Double
        ' Same conversion as GetSine. Example: 60 gives about 0.5.
        Dim rad = ConversionHelper.DegreesToRadian(degrees)
        Return System.Math.Cos(rad)
    End Function
#End Region
End Class
