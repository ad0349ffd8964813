/*
 * Solves a triangle from three known measurements: three sides, two sides with the angle between
 * them, two sides with an angle opposite one of them, or one side with two angles. Each case has
 * one core solver written for fixed labels. Wrappers place the caller's values into that solver's
 * slots and then relabel the result with one of six permutation helpers, so each side and its
 * opposite angle return to the caller's letter. The SSA path can yield two triangles and returns a
 * two-element array. The SSS and SAS paths use CosineTheorem, and the SSA and SAA paths use
 * SineTheorem.
 */
namespace TrigMath.Trigonometry
{    
    public sealed partial class TriangleService
    {        
        #region Constructor

        /// <summary>
        /// Holds no state; every member shown is static.
        /// </summary>
        public TriangleService() 
        { 
        }

        #endregion

        #region Public Methods

        /// <summary>
        /// Finds angle A by arcsine from sides b and a and angle B. The core SSA solver sees b as
        /// its a, a as its c and B as its angle A. So its computed angle C is the real A, and its
        /// computed side b is the real c.
        /// </summary>
        public static Triangle[] SolveTriangle_SSA_AngleA1(double sideB, double sideA, double degreesB)
        {
            // This call throws when no triangle fits. Otherwise slot 1 may be all zeros, and
            // relabelling keeps it all zeros because it only permutes the values.
            Triangle[] solvedTriangleArray = SolveTriangle_SSA(sideB, sideA, degreesB);

            // Return_AngleA1_Triangle moves solver c to side A, solver a to side B and solver b to
            // side C, and moves the angles the same way.
            Triangle validTriangle1 = Return_AngleA1_Triangle
            (
                solvedTriangleArray[0].Side_A, 
                solvedTriangleArray[0].Side_B, 
                solvedTriangleArray[0].Side_C, 
                solvedTriangleArray[0].Angle_A, 
                solvedTriangleArray[0].Angle_B, 
                solvedTriangleArray[0].Angle_C
            );
            
            Triangle validTriangle2 = Return_AngleA1_Triangle
            (
                solvedTriangleArray[1].Side_A, 
                solvedTriangleArray[1].Side_B, 
                solvedTriangleArray[1].Side_C, 
                solvedTriangleArray[1].Angle_A, 
                solvedTriangleArray[1].Angle_B, 
                solvedTriangleArray[1].Angle_C
            );

            // Order is kept: index 0 is the case whose arcsine angle is acute, and index 1 is its
            // supplement or an empty Triangle.
            Triangle[] validTriangleArray = { validTriangle1, validTriangle2 };
            return validTriangleArray;
        }

        /// <summary>
        /// Works like the A1 variant, but from sides c and a and angle C. Here c fills the solver's
        /// a slot, so angle A again comes from the arcsine, and solver side b is already the real
        /// b.
        /// </summary>
        public static Triangle[] SolveTriangle_SSA_AngleA2(double sideC, double sideA, double degreesC)
        {
            Triangle[] solvedTriangleArray = SolveTriangle_SSA(sideC, sideA, degreesC);
            // Return_AngleA2_Triangle swaps the a and c labels and leaves b in place.
            Triangle validTriangle1 = Return_AngleA2_Triangle
            (
                solvedTriangleArray[0].Side_A,
                solvedTriangleArray[0].Side_B,
                solvedTriangleArray[0].Side_C,
                solvedTriangleArray[0].Angle_A,
                solvedTriangleArray[0].Angle_B,
                solvedTriangleArray[0].Angle_C
            );

            Triangle validTriangle2 = Return_AngleA2_Triangle
            (
                solvedTriangleArray[1].Side_A,
                solvedTriangleArray[1].Side_B,
                solvedTriangleArray[1].Side_C,
                solvedTriangleArray[1].Angle_A,
                solvedTriangleArray[1].Angle_B,
                solvedTriangleArray[1].Angle_C
            );

            Triangle[] validTriangleArray = { validTriangle1, validTriangle2 };
            return validTriangleArray;
        }

        /// <summary>
        /// Finds angle B by arcsine from sides a and b and angle A. Here a stays in the solver's a
        /// slot and b takes its c slot, so the solver's computed side b is the real c.
        /// </summary>
        public static Triangle[] SolveTriangle_SSA_AngleB1(double sideA, double sideB, double degreesA)
        {
            Triangle[] solvedTriangleArray = SolveTriangle_SSA(sideA, sideB, degreesA);
            // Return_AngleB1_Triangle keeps a and swaps the b and c labels.
            Triangle validTriangle1 = Return_AngleB1_Triangle
            (
                solvedTriangleArray[0].Side_A,
                solvedTriangleArray[0].Side_B,
                solvedTriangleArray[0].Side_C,
                solvedTriangleArray[0].Angle_A,
                solvedTriangleArray[0].Angle_B,
                solvedTriangleArray[0].Angle_C
            );

            Triangle validTriangle2 = Return_AngleB1_Triangle
            (
                solvedTriangleArray[1].Side_A,
                solvedTriangleArray[1].Side_B,
                solvedTriangleArray[1].Side_C,
                solvedTriangleArray[1].Angle_A,
                solvedTriangleArray[1].Angle_B,
                solvedTriangleArray[1].Angle_C
            );

            Triangle[] validTriangleArray = { validTriangle1, validTriangle2 };
            return validTriangleArray;
        }

        /// <summary>
        /// Finds angle B from sides c and b and angle C. Here c takes the solver's a slot and b its
        /// c slot, so the solver's computed side is the real a.
        /// </summary>
        public static Triangle[] SolveTriangle_SSA_AngleB2(double sideC, double sideB, double degreesC)
        {
            Triangle[] solvedTriangleArray = SolveTriangle_SSA(sideC, sideB, degreesC);
            // Return_AngleB2_Triangle rotates the labels: solver b becomes A, solver c becomes B,
            // and solver a becomes C.
            Triangle validTriangle1 = Return_AngleB2_Triangle
            (
                solvedTriangleArray[0].Side_A,
                solvedTriangleArray[0].Side_B,
                solvedTriangleArray[0].Side_C,
                solvedTriangleArray[0].Angle_A,
                solvedTriangleArray[0].Angle_B,
                solvedTriangleArray[0].Angle_C
            );

            Triangle validTriangle2 = Return_AngleB2_Triangle
            (
                solvedTriangleArray[1].Side_A,
                solvedTriangleArray[1].Side_B,
                solvedTriangleArray[1].Side_C,
                solvedTriangleArray[1].Angle_A,
                solvedTriangleArray[1].Angle_B,
                solvedTriangleArray[1].Angle_C
            );

            Triangle[] validTriangleArray = { validTriangle1, validTriangle2 };
            return validTriangleArray;
        }

        /// <summary>
        /// Finds angle C from sides a and c and angle A. This is the core solver's own labelling,
        /// so Return_AngleC1_Triangle keeps every value in place.
        /// </summary>
        public static Triangle[] SolveTriangle_SSA_AngleC1(double sideA, double sideC, double degreesA)
        {
            Triangle[] solvedTriangleArray = SolveTriangle_SSA(sideA, sideC, degreesA);
            Triangle validTriangle1 = Return_AngleC1_Triangle
            (
                solvedTriangleArray[0].Side_A,
                solvedTriangleArray[0].Side_B,
                solvedTriangleArray[0].Side_C,
                solvedTriangleArray[0].Angle_A,
                solvedTriangleArray[0].Angle_B,
                solvedTriangleArray[0].Angle_C
            );

            Triangle validTriangle2 = Return_AngleC1_Triangle
            (
                solvedTriangleArray[1].Side_A,
                solvedTriangleArray[1].Side_B,
                solvedTriangleArray[1].Side_C,
                solvedTriangleArray[1].Angle_A,
                solvedTriangleArray[1].Angle_B,
                solvedTriangleArray[1].Angle_C
            );

            Triangle[] validTriangleArray = { validTriangle1, validTriangle2 };
            return validTriangleArray;
        }

        /// <summary>
        /// Finds angle C from sides b and c and angle B. Here b takes the solver's a slot, so
        /// Return_AngleC2_Triangle swaps the a and b labels back.
        /// </summary>
        public static Triangle[] SolveTriangle_SSA_AngleC2(double sideB, double sideC, double degreesB)
        {
            Triangle[] solvedTriangleArray = SolveTriangle_SSA(sideB, sideC, degreesB);
            Triangle validTriangle1 = Return_AngleC2_Triangle
            (
                solvedTriangleArray[0].Side_A,
                solvedTriangleArray[0].Side_B,
                solvedTriangleArray[0].Side_C,
                solvedTriangleArray[0].Angle_A,
                solvedTriangleArray[0].Angle_B,
                solvedTriangleArray[0].Angle_C
            );

            Triangle validTriangle2 = Return_AngleC2_Triangle
            (
                solvedTriangleArray[1].Side_A,
                solvedTriangleArray[1].Side_B,
                solvedTriangleArray[1].Side_C,
                solvedTriangleArray[1].Angle_A,
                solvedTriangleArray[1].Angle_B,
                solvedTriangleArray[1].Angle_C
            );

            Triangle[] validTriangleArray = { validTriangle1, validTriangle2 };
            return validTriangleArray;
        }

        #region Private Members

        /// <summary>
        /// Each relabelling helper takes a triangle in the core solvers' labels (_a, _b, _c with
        /// opposite angles A, B, C) and rebuilds it under another labelling. A side and its
        /// opposite angle always move together, so every angle stays opposite its side.
        /// </summary>
        private static Triangle Return_AngleA1_Triangle(double _a, double _b, double _c, double A, double B, double C)
        {
            // Example: b = 6, a = 8, B = 30° reach the solver as a = 6 and c = 8. Here c = 8 goes
            // back to side A and a = 6 to side B.
            double side_A = _c;
            double side_B = _a;
            double side_C = _b;

            double angle_A = C;
            double angle_B = A;
            double angle_C = B;

            Triangle validTriangle = new Triangle(side_A, side_B, side_C, angle_A, angle_B, angle_C);
            return validTriangle;
        }

        /// <summary>
        /// Swaps labels a and c. It fits calls where the caller's side c filled the solver's a slot
        /// and side a filled its c slot.
        /// </summary>
        private static Triangle Return_AngleA2_Triangle(double _a, double _b, double _c, double A, double B, double C)
        {
            double side_A = _c;
            double side_B = _b;
            double side_C = _a;

            double angle_A = C;
            double angle_B = B;
            double angle_C = A;

            Triangle validTriangle = new Triangle(side_A, side_B, side_C, angle_A, angle_B, angle_C);
            return validTriangle;
        }

        /// <summary>
        /// Swaps labels b and c. It fits calls where side a kept the solver's a slot and side b
        /// filled its c slot.
        /// </summary>
        private static Triangle Return_AngleB1_Triangle(double _a, double _b, double _c, double A, double B, double C)
        {
            double side_A = _a;
            double side_B = _c;
            double side_C = _b;

            double angle_A = A;
            double angle_B = C;
            double angle_C = B;

            Triangle validTriangle = new Triangle(side_A, side_B, side_C, angle_A, angle_B, angle_C);
            return validTriangle;
        }

        /// <summary>
        /// A cyclic relabel for calls where side c filled the solver's a slot and side b its c
        /// slot, which leaves the real a as the solver's b.
        /// </summary>
        private static Triangle Return_AngleB2_Triangle(double _a, double _b, double _c, double A, double B, double C)
        {
            double side_A = _b;
            double side_B = _c;
            double side_C = _a;

            double angle_A = B;
            double angle_B = C;
            double angle_C = A;

            Triangle validTriangle = new Triangle(side_A, side_B, side_C, angle_A, angle_B, angle_C);
            return validTriangle;
        }

        /// <summary>
        /// The identity mapping, which rebuilds the triangle from the same six values in the same
        /// places.
        /// </summary>
        private static Triangle Return_AngleC1_Triangle(double _a, double _b, double _c, double A, double B, double C)
        {
            double side_A = _a;
            double side_B = _b;
            double side_C = _c;

            double angle_A = A;
            double angle_B = B;
            double angle_C = C;

            Triangle validTriangle = new Triangle(side_A, side_B, side_C, angle_A, angle_B, angle_C);
            return validTriangle;
        }

        /// <summary>
        /// Swaps labels a and b. It fits calls where side b filled the solver's a slot and side c
        /// stayed in its c slot.
        /// </summary>
        private static Triangle Return_AngleC2_Triangle(double _a, double _b, double _c, double A, double B, double C)
        {
            double side_A = _b;
            double side_B = _a;
            double side_C = _c;

            double angle_A = B;
            double angle_B = A;
            double angle_C = C;

            Triangle validTriangle = new Triangle(side_A, side_B, side_C, angle_A, angle_B, angle_C);
            return validTriangle;
        }
                
        #endregion

        /// <summary>
        /// Finds side a from side b and angles A and B. The SAA solver takes b as its known side, B
        /// as that side's opposite angle and A as its angle C, so its side c is the real a.
        /// </summary>
        public static Triangle SolveTriangle_SAA_SideA1(double sideB, double degreesA, double degreesB)
        {
            Triangle solvedTriangle = SolveTriangle_SAA_SideC1(sideB, degreesA, degreesB);

            Triangle validTriangle = Return_AngleA1_Triangle
            (
                solvedTriangle.Side_A,
                solvedTriangle.Side_B,
                solvedTriangle.Side_C,
                solvedTriangle.Angle_A,
                solvedTriangle.Angle_B,
                solvedTriangle.Angle_C
            );

            return validTriangle;
        }

        /// <summary>
        /// Finds side a from side c and angles A and C. Here c and C form the solver's known pair,
        /// so the a and c labels are swapped back.
        /// </summary>
        public static Triangle SolveTriangle_SAA_SideA2(double sideC, double degreesA, double degreesC)
        {
            Triangle solvedTriangle = SolveTriangle_SAA_SideC1(sideC, degreesA, degreesC);            

            Triangle validTriangle = Return_AngleA2_Triangle
            (
                solvedTriangle.Side_A,
                solvedTriangle.Side_B,
                solvedTriangle.Side_C,
                solvedTriangle.Angle_A,
                solvedTriangle.Angle_B,
                solvedTriangle.Angle_C
            );

            return validTriangle;
        }

        /// <summary>
        /// Finds side b from side a and angles B and A. Here a keeps its slot and B fills the
        /// solver's C slot, so the b and c labels are swapped back.
        /// </summary>
        public static Triangle SolveTriangle_SAA_SideB1(double sideA, double degreesB, double degreesA)
        {
            Triangle solvedTriangle = SolveTriangle_SAA_SideC1(sideA, degreesB, degreesA);            

            Triangle validTriangle = Return_AngleB1_Triangle
            (
                solvedTriangle.Side_A,
                solvedTriangle.Side_B,
                solvedTriangle.Side_C,
                solvedTriangle.Angle_A,
                solvedTriangle.Angle_B,
                solvedTriangle.Angle_C
            );

            return validTriangle;
        }

        /// <summary>
        /// Finds side b from side c and angles B and C. Here c and C form the solver's known pair
        /// and B fills its C slot, so the cyclic Return_AngleB2_Triangle restores the labels.
        /// </summary>
        public static Triangle SolveTriangle_SAA_SideB2(double sideC, double degreesB, double degreesC)
        {
            Triangle solvedTriangle = SolveTriangle_SAA_SideC1(sideC, degreesB, degreesC);

            Triangle validTriangle = Return_AngleB2_Triangle
            (
                solvedTriangle.Side_A,
                solvedTriangle.Side_B,
                solvedTriangle.Side_C,
                solvedTriangle.Angle_A,
                solvedTriangle.Angle_B,
                solvedTriangle.Angle_C
            );

            return validTriangle;
        }

        /// <summary>
        /// The core SAA solver. sideA with its opposite angle degreesA is the known pair, and
        /// degreesC is the other angle. The third angle follows from the 180° sum, and both missing
        /// sides from the law of sines. Example: a = 5, A = 30°, C = 90° gives B = 60°, b = 5·sin
        /// 60°/sin 30° ≈ 8.66, and c = 5·1/0.5 = 10.
        /// </summary>
        public static Triangle SolveTriangle_SAA_SideC1(double sideA, double degreesC, double degreesA)
        {
            // Nothing checks the inputs here. A degreesA of 0 makes sin A zero, so the divisions
            // in SineTheorem give infinite or NaN sides.
            double degreesB = CalcMissingDegree(degreesA, degreesC);
            double sideB = SineTheorem.CalcLngthSide_B(sideA, degreesB, degreesA);
            double sideC = SineTheorem.CalcLngthSide_C(sideA, degreesC, degreesA);
            Triangle solvedTriangle = new Triangle(sideA, sideB, sideC, degreesA, degreesB, degreesC);
            return solvedTriangle;
        }

        /// <summary>
        /// Finds side c from side b and angles C and B. Here b and B form the solver's known pair,
        /// so Return_AngleC2_Triangle swaps the a and b labels back.
        /// </summary>
        public static Triangle SolveTriangle_SAA_SideC2(double sideB, double degreesC, double degreesB)
        {
            Triangle solvedTriangle = SolveTriangle_SAA_SideC1(sideB, degreesC, degreesB);

            Triangle validTriangle = Return_AngleC2_Triangle
            (
                solvedTriangle.Side_A,
                solvedTriangle.Side_B,
                solvedTriangle.Side_C,
                solvedTriangle.Angle_A,
                solvedTriangle.Angle_B,
                solvedTriangle.Angle_C
            );
            return validTriangle;
        }

        /// <summary>
        /// Each angle comes from its own arccosine, so nothing ties them to a sum of 180°. Example:
        /// sides 3, 4 and 5 give about 36.87°, 53.13° and 90°. Sides that break the triangle
        /// inequality produce NaN angles instead of an exception.
        /// </summary>
        public static Triangle SolveTriangle_SSS(double sideA, double sideB, double sideC)
        {
            double angleA = CosineTheorem.CalcDegrees_A(sideA, sideB, sideC);
            double angleB = CosineTheorem.CalDegrees_B(sideB, sideA, sideC);
            double angleC = CosineTheorem.CalcDegrees_C(sideC, sideA, sideB);
            
            Triangle solvedTriangle = new Triangle(sideA, sideB, sideC, angleA, angleB, angleC);
            
            return solvedTriangle;
        }

        /// <summary>
        /// Finds side a from sides c and b with the angle A between them. The SAS solver sees c as
        /// its b, A as its C and b as its a, so its computed side c is the real a.
        /// </summary>
        public static Triangle SolveTriangle_SAS_SideA(double sideC, double degreesA, double sideB)
        {
            Triangle solvedTriangle = SolveTriangle_SAS_SideC(sideC, degreesA, sideB);

            Triangle validTriangle = Return_AngleA1_Triangle
            (
                solvedTriangle.Side_A,
                solvedTriangle.Side_B,
                solvedTriangle.Side_C,
                solvedTriangle.Angle_A,
                solvedTriangle.Angle_B,
                solvedTriangle.Angle_C
            );

            return validTriangle;
        }

        /// <summary>
        /// Finds side b from sides a and c with the angle B between them. Here a fills the solver's
        /// b slot and c its a slot, and Return_AngleB2_Triangle rotates the labels back.
        /// </summary>
        public static Triangle SolveTriangle_SAS_SideB(double sideA, double degreesB, double sideC)
        {
            Triangle solvedTriangle = SolveTriangle_SAS_SideC(sideA, degreesB, sideC);

            Triangle validTriangle = Return_AngleB2_Triangle
            (
                solvedTriangle.Side_A,
                solvedTriangle.Side_B,
                solvedTriangle.Side_C,
                solvedTriangle.Angle_A,
                solvedTriangle.Angle_B,
                solvedTriangle.Angle_C
            );

            return validTriangle;
        }

        /// <summary>
        /// The core SAS solver. Side c comes from the law of cosines, and the other two angles from
        /// arccosine, which can return an obtuse angle directly. Example: a = 3, b = 4, C = 90°
        /// gives c ≈ 5, A ≈ 36.87° and B ≈ 53.13°.
        /// </summary>
        public static Triangle SolveTriangle_SAS_SideC(double sideB, double degreesC, double sideA)
        {            
            double sideC = CosineTheorem.CalcLngthSide_C(sideA, degreesC, sideB);

            // Both angle steps need the c computed just above, so they must come after it.
            double angleB = CosineTheorem.CalDegrees_B(sideB, sideA, sideC);

            double angleA = CosineTheorem.CalcDegrees_A(sideA, sideB, sideC);

            Triangle solvedTriangle = new Triangle
            (
                sideA, sideB, sideC,
                angleA, angleB, degreesC
            );

            return solvedTriangle;
        }

        /// <summary>
        /// Finds side b directly from sides c and a and the angle B between them, without
        /// relabelling. Angles A and C then follow by arccosine from all three sides.
        /// </summary>
        public static Triangle SolveTriangle_SAS(double sideC, double degreesB, double sideA)
        {
            double sideB = CosineTheorem.CalcLngthSide_B(sideA, degreesB, sideC);            

            double angleA = CosineTheorem.CalcDegrees_A(sideA, sideB, sideC);

            double angleC = CosineTheorem.CalcDegrees_C(sideC, sideA, sideB);

            Triangle solvedTriangle = new Triangle
            (            
                sideA, sideB, sideC,            
                angleA, degreesB, angleC
            );

            return solvedTriangle;
        }

        /// <summary>
        /// The shared two-solution SSA routine. Slot 0 holds the triangle with the acute angle C,
        /// slot 1 the one with its supplement, or an empty Triangle where that leaves no room for
        /// angle B.
        /// </summary>
        public static Triangle[] SolveTriangle_SSA(double sideA, double sideC, double degreesA)
        {
            // Law of sines for the angle opposite c: sin C = c·sin A / a. Example: a = 6, c = 8, A
            // = 30° gives sin C ≈ 0.667.
            double sinC = sideC * SineTheorem.Sin(degreesA) / sideA;

            // A sine outside [−1, 1] means no triangle, and that includes the infinite or NaN
            // result when a = 0. The throw comes before any Triangle is built, so callers never
            // get a partial array.
            if (!IsTriangle(sinC))
                throw new System.Exception("No triangle exists for these measurements.");

            // Math.Asin gives the acute candidate, 41.81° in the example.
            double angleC1 = ConversionHelper.RadianToDegrees(System.Math.Asin(sinC));
            // The third angle comes from the 180° sum: 180 − 30 − 41.81 = 108.19°. Then b1 = 6·sin
            // 108.19°/sin 30° ≈ 11.40.
            double angleB1 = CalcMissingDegree(degreesA, angleC1);
            double sideB1 = SineTheorem.CalcLngthSide_B(sideA, angleB1, degreesA);
            Triangle solvedTriangle1 = new Triangle(sideA, sideB1, sideC, degreesA, angleB1, angleC1);

            // A default struct with every value at zero, which stays that way if the second case
            // is rejected.
            Triangle solvedTriangle2 = new Triangle();
            // The other angle with the same sine: 180 − 41.81 = 138.19° in the example.
            double angleC2 = CalcSupplementaryDegrees(angleC1);

            // The second case is kept only if A + C2 is at most 180°. In the example 30 + 138.19 =
            // 168.19, giving B2 ≈ 11.81° and b2 ≈ 2.46. When sin C is 1, both candidates are 90°,
            // so if the second is kept, both slots hold the same triangle.
            if (!SumOfTwoAnglesExceed180Degrees(degreesA, angleC2))
            {
                double angleB2 = CalcMissingDegree(degreesA, angleC2);
                double sideB2 = SineTheorem.CalcLngthSide_B(sideA, angleB2, degreesA);
                solvedTriangle2 = new Triangle(sideA, sideB2, sideC, degreesA, angleB2, angleC2);
            }

            Triangle[] solvedTriangleArray = { solvedTriangle1, solvedTriangle2 };
            return solvedTriangleArray;
        }

        /// <summary>
        /// An inclusive range check on a sine value. NaN fails both comparisons and so returns
        /// false.
        /// </summary>
        private static bool IsTriangle(double sin)
        {
            if ((sin >= -1) && (sin <= 1))
                return true;
            else
                return false;
        }                                                                               

        #endregion

        #region Miscellaneous

        /// <summary>
        /// Does no range check, so angles summing past 180 give a negative result: 100 and 90 give
        /// −10.
        /// </summary>
        private static double CalcMissingDegree(double degreesA, double degreesB)
        {
            return 180 - degreesA - degreesB;
        }

        /// <summary>
        /// Returns the other angle with the same sine: 41.81 gives 138.19.
        /// </summary>
        public static double CalcSupplementaryDegrees(double degrees)
        {
            return 180 - degrees;
        }                

        /// <summary>
        /// The comparison is strict, so a sum of exactly 180 returns false and SolveTriangle_SSA
        /// treats it as room for the second case.
        /// </summary>
        public static bool SumOfTwoAnglesExceed180Degrees(double degree1, double degree2)
        {
            double sumOfAngles = degree1 + degree2;

            if (sumOfAngles > 180)
                return TwoAnglesAreGreaterThan180Degrees();
            else
                return TwoAnglesAreLessThan180Degrees();
        }

        /// <summary>
        /// These constant helpers only give names to the two outcomes of the comparison.
        /// </summary>
        private static bool TwoAnglesAreGreaterThan180Degrees()
        {
            return true;
        }

        private static bool TwoAnglesAreLessThan180Degrees()
        {
            return false;
        }

        #endregion
    }
}
