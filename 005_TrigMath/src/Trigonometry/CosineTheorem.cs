/*
 * Applies the law of cosines in both directions. From three sides it gets an angle through
 * arccosine, and from two sides and the angle between them it gets the third side. Each public
 * method feeds labelled sides into one of two private cores, and angles go in and out in degrees.
 */
using System;

namespace TrigMath.Trigonometry
{    
    public sealed class CosineTheorem
    {        
        /// <summary>
        /// The first argument is the side opposite the wanted angle; the other two may come in
        /// either order, because the formula is symmetric in them.
        /// </summary>
        public static double CalcDegrees_A(double sideA, double sideB, double sideC)
        {
            double A = CalcRadianAngle_X(sideA, sideB, sideC);
            return ConversionHelper.RadianToDegrees(A);
        }        
        
        public static double CalDegrees_B(double sideB, double sideA, double sideC)
        {
            double B = CalcRadianAngle_X(sideB, sideA, sideC);
            return ConversionHelper.RadianToDegrees(B);
        }

        public static double CalcDegrees_C(double sideC, double sideA, double sideB)
        {
            double C = CalcRadianAngle_X(sideC, sideA, sideB);
            return ConversionHelper.RadianToDegrees(C);
        }

        /// <summary>
        /// Arguments are the two known sides and the angle between them in degrees; the sides may
        /// be swapped without changing the result.
        /// </summary>
        public static double CalcLngthSide_A(double sideB, double degreesA, double sideC)
        {            
            return CalcLengthSideX(sideB, degreesA, sideC);
        }

        public static double CalcLngthSide_B(double sideA, double degreesB, double sideC)
        {            
            return CalcLengthSideX(sideA, degreesB, sideC);
        }

        public static double CalcLngthSide_C(double sideA, double degreesC, double sideB)
        {            
            return CalcLengthSideX(sideA, degreesC, sideB);
        }

        #region Private Members

        private static double CalcRadianAngle_X(double sideX, double sideY, double sideZ)
        {
            double cosX = GetCosX(sideX, sideY, sideZ);
            double X = InverseCos(cosX);
            return X;
        }

        /// <summary>
        /// Computes c² = a² + b² − 2ab·cos Z, where degreesZ is the angle between the two sides.
        /// Example: 3, 90° and 4 give about 5, since cos 90° is only close to zero in double
        /// arithmetic.
        /// </summary>
        private static double CalcLengthSideX(double sideX, double degreesZ, double sideY)
        {
            double cosZ = Cos(degreesZ);
            double rightSide = Sqr(sideX) + Sqr(sideY) - 2 * sideX * sideY * cosZ;            
            return Math.Sqrt(rightSide);            
        }

        /// <summary>
        /// Computes cos X = (y² + z² − x²) / (2yz). Example: x = 5, y = 3, z = 4 gives 0, so the
        /// angle is 90°. A zero side divides by zero. Sides that break the triangle inequality give
        /// a value outside [−1, 1], for which Math.Acos returns NaN.
        /// </summary>
        private static double GetCosX(double sideX, double sideY, double sideZ)
        {
            return (
                Sqr(sideY) +
                Sqr(sideZ) -
                Sqr(sideX)) / (2 * sideY * sideZ);
        }

        private static double Cos(double degrees)
        {
            double radian = ConversionHelper.DegreesToRadian(degrees);
            return Math.Cos(radian);
        }

        private static double InverseCos(double cosine)
        {
            return Math.Acos(cosine);
        }

        private static double Sqr(double side)
        {
            return side * side;
        }

        #endregion
    }
}
