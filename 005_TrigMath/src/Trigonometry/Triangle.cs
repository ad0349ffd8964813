/*
 * An immutable value holding three sides and their opposite angles, with angles in degrees. The
 * solvers and rounding helpers build new instances rather than changing one.
 */
namespace TrigMath.Trigonometry
{
    public struct Triangle
    {
        #region Private Members

        /// <summary>
        /// Each angle field is opposite the side field with the same letter. A default instance has
        /// all six values at zero, and TriangleService uses that to mark a missing SSA solution.
        /// </summary>
        double _sideA;
        double _sideB;
        double _sideC;
        double _angleA;
        double _angleB;
        double _angleC;

        #endregion

        #region Public Methods

        public Triangle(double sideA, double sideB, double sideC, double degAngleA, double degAngleB, double degAngleC)
            : this()
        {
            this._sideA = sideA;
            this._sideB = sideB;
            this._sideC = sideC;
            this._angleA = degAngleA;
            this._angleB = degAngleB;
            this._angleC = degAngleC;
        }

        #endregion

        #region Properties

        public double Side_A
        {
            get { return this._sideA; }
        }

        public double Side_B
        {
            get { return this._sideB; }
        }

        public double Side_C
        {
            get { return this._sideC; }
        }

        public double Angle_A
        {
            get { return this._angleA; }
        }

        public double Angle_B
        {
            get { return this._angleB; }
        }

        public double Angle_C
        {
            get { return this._angleC; }
        }                    

        #endregion

        #region Public Methods

        /// <summary>
        /// Uses sides a and b with angle C, the angle between them. A zero-filled instance gives an
        /// area of 0.
        /// </summary>
        public double GetArea()
        {
            return SineTheorem.GetTriangleArea(this.Side_A, this.Side_B, this.Angle_C);
        }

        #endregion
    }
}
