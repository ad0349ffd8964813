/*
 * Converts angles between radians and degrees by scaling with 180/π, around the Math calls in
 * CosineTheorem and SineTheorem.
 */
using System;

namespace TrigMath.Trigonometry
{    
    public sealed class ConversionHelper
    {        
        public static double RadianToDegrees(double radian)
        {
            return radian * 180d / Math.PI;
        }

        public static double DegreesToRadian(double degrees)
        {
            return degrees * Math.PI / 180d;
        }
    }
}
