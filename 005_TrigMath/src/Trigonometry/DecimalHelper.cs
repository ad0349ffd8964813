/*
 * Rounds doubles: either every value of a Triangle to a chosen number of decimals, or one value to
 * a fixed number of places.
 */
using System;

namespace TrigMath.Trigonometry
{    
    public sealed class DecimalHelper
    {
        /// <summary>
        /// Rounds all six values with midpoints away from zero, so 2.5 at zero places becomes 3.
        /// decPlace must lie between 0 and 15, or Math.Round throws.
        /// </summary>
        public static Triangle RoundTriangleNearest(Triangle triangle, int decPlace)
        {   
            double sideA = Math.Round(triangle.Side_A, decPlace, MidpointRounding.AwayFromZero);
            double sideB = Math.Round(triangle.Side_B, decPlace, MidpointRounding.AwayFromZero);
            double sideC = Math.Round(triangle.Side_C, decPlace, MidpointRounding.AwayFromZero);
            double angleA, angleB, angleC;

            angleA = Math.Round(triangle.Angle_A, decPlace, MidpointRounding.AwayFromZero);
            angleB = Math.Round(triangle.Angle_B, decPlace, MidpointRounding.AwayFromZero);
            angleC = Math.Round(triangle.Angle_C, decPlace, MidpointRounding.AwayFromZero);

            Triangle roundedValuedTriangle = new Triangle(sideA, sideB, sideC, angleA, angleB, angleC);
            
            return roundedValuedTriangle;
        }

        /// <summary>
        /// These helpers use Math.Round's default midpoint rule, which rounds to even. So 2.5
        /// becomes 2 and 0.25 at one place becomes 0.2, unlike in RoundTriangleNearest.
        /// </summary>
        public static double RoundToNearestInteger(double number)
        {
            return Math.Round(number);
        }

        public static double RoundToDec_One(double number)
        {
            return Math.Round(number, 1);
        }

        public static double RoundToDec_Two(double number)
        {
            return Math.Round(number, 2);
        }

        public static double RoundToDec_Three(double number)
        {
            return Math.Round(number, 3);
        }

        public static double RoundToDec_Four(double number)
        {
            return Math.Round(number, 4);
        }
    }
}
