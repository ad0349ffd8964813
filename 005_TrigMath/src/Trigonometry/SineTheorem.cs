/*
 * Applies the law of sines. It finds an angle from two sides and the angle opposite one of them,
 * or a side from a known side and two angles. It also gives the area from two sides and the angle
 * between them. Every public variant routes to one of two private cores, and a trailing underscore
 * marks the variant that uses the other known pair.
 */
using System;

namespace TrigMath.Trigonometry
{    
    public sealed class SineTheorem
    {
        /// <summary>
        /// Arguments are the side opposite the wanted angle, then a known side and the angle
        /// opposite that known side.
        /// </summary>
        public static double CalcDegrees_A(double sideA, double sideB, double degreesB)
        {
            return CalcDegreesAngle_SSA(sideA, sideB, degreesB);
        }

        public static double CalcDegrees_A_(double sideA, double sideC, double degreesC)
        {
            return CalcDegreesAngle_SSA(sideA, sideC, degreesC);
        }

        public static double CalcDegrees_B(double sideB, double sideA, double degreesA)
        {
            return CalcDegreesAngle_SSA(sideB, sideA, degreesA);
        }

        public static double CalcDegrees_B_(double sideB, double sideC, double degreesC)
        {
            return CalcDegreesAngle_SSA(sideB, sideC, degreesC);
        }

        public static double CalcDegrees_C(double sideC, double sideA, double degreesA)
        {
            return CalcDegreesAngle_SSA(sideC, sideA, degreesA);
        }

        public static double CalcDegrees_C_(double sideC, double sideB, double degreesB)
        {
            return CalcDegreesAngle_SSA(sideC, sideB, degreesB);
        }

        private static double CalcDegreesAngle_SSA(double sideX, double sideZ, double degreesZ)
        {
            double radianResult = CalcRadAngle_SSA(sideX, sideZ, degreesZ);
            return ConversionHelper.RadianToDegrees(radianResult);
        }

        /// <summary>
        /// Computes sin X = x·sin Z / z. Example: x = 2, z = 4, Z = 90° gives 0.5, so 30°.
        /// Math.Asin only returns angles in [−90°, 90°], so an obtuse angle is never produced here,
        /// and a ratio above 1 gives NaN.
        /// </summary>
        private static double CalcRadAngle_SSA(double sideX, double sideZ, double degreesZ)
        {
            double sinX = (sideX * Sin(degreesZ)) / sideZ;
            return InverseSin(sinX);
        }
        
        /// <summary>
        /// Public because TriangleService computes sines through it directly.
        /// </summary>
        public static double Sin(double degrees)
        {
            double radian = ConversionHelper.DegreesToRadian(degrees);
            return Math.Sin(radian);
        }

        private static double InverseSin(double sin)
        {
            return Math.Asin(sin);
        }

        /// <summary>
        /// Arguments are a known side, the angle opposite the wanted side, then the angle opposite
        /// the known side.
        /// </summary>
        public static double CalcLngthSide_A(double sideB, double degreesA, double degreesB)
        {
            return CalcLngthSide_SAA(sideB, degreesA, degreesB);
        }

        public static double CalcLngthSide_A_(double sideC, double degreesA, double degreesC)
        {
            return CalcLngthSide_SAA(sideC, degreesA, degreesC);
        }

        public static double CalcLngthSide_B(double sideA, double degreesB, double degreesA)
        {
            return CalcLngthSide_SAA(sideA, degreesB, degreesA);
        }

        public static double CalcLngthSide_B_(double sideC, double degreesB, double degreesC)
        {
            return CalcLngthSide_SAA(sideC, degreesB, degreesC);
        }

        public static double CalcLngthSide_C(double sideA, double degreesC, double degreesA)
        {
            return CalcLngthSide_SAA(sideA, degreesC, degreesA);
        }

        public static double CalcLngthSide_C_(double sideB, double degreesC, double degreesB)
        {
            return CalcLngthSide_SAA(sideB, degreesC, degreesB);
        }

        /// <summary>
        /// Half the product of two sides and the sine of the angle between them: 3, 4 and 90° give
        /// 6.
        /// </summary>
        public static double GetTriangleArea(double sideA, double sideB, double degreesC)
        {
            return 0.5 * sideA * sideB * Sin(degreesC);
        }

        /// <summary>
        /// Computes x = z·sin X / sin Z. Example: z = 2, X = 90°, Z = 30° gives 4. A degreesZ of 0
        /// makes the divisor zero.
        /// </summary>
        private static double CalcLngthSide_SAA(double sideZ, double degreesX, double degreesZ)
        {
            return sideZ * Sin(degreesX) / Sin(degreesZ);
        }
    }
}
