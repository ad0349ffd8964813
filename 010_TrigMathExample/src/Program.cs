/*
 * Runs the triangle solver on a side-side-angle query and a three-side query, printing every
 * resulting triangle and the area of the second.
 */
using System;
using TrigMath.Trigonometry;

namespace TrigMathExample
{
    public static class Program
    {
        public static void Main()
        {
            // Side b 10, side a 16 and angle B 30 fit two triangles.
            foreach (Triangle triangle in TriangleService.SolveTriangle_SSA_AngleA1(10, 16, 30))
                Print(triangle);

            // Since 3²+4²=5², the angle opposite side 5 is a right angle and the area is 6.
            Triangle solved = TriangleService.SolveTriangle_SSS(4, 5, 3);
            Print(solved);
            Console.WriteLine("area: {0:0.##}", solved.GetArea());
        }

        private static void Print(Triangle t)
        {
            // The 0.## format shows at most two decimals, so 30 prints as "30".
            Console.WriteLine("side A: {0:0.##}, side B: {1:0.##}, side C: {2:0.##}, angle A: {3:0.##}, angle B: {4:0.##}, angle C: {5:0.##}",
                t.Side_A, t.Side_B, t.Side_C, t.Angle_A, t.Angle_B, t.Angle_C);
        }
    }
}
