/*
 * Holds one exponent Jo and one coefficient no as a pair that only the constructor sets.
 */
namespace IAPWS_IF97
{
    internal struct IdealCoefficient
    {
        public IdealCoefficient(int jo, double value)
        {
            Jo = jo;
            no = value;
        }

        public int Jo { get; private set; }

        public double no { get; private set; }
    }
}
