namespace IAPWS_IF97
{
    internal struct RegionCoefficient
    {
        public RegionCoefficient(int i, int j, double value)
        {
            I = i;
            J = j;
            n = value;
        }

        public int I { get; private set; }
        public int J { get; private set; }
        public double n { get; private set; }
    }

    /// <summary>
    /// This has the same layout as RegionCoefficient, but its exponents are doubles, for tables
    /// whose powers are not whole numbers.
    /// </summary>
    internal struct RegionDoubleCoefficient
    {
        public RegionDoubleCoefficient(double i, double j, double value)
        {
            I = i;
            J = j;
            n = value;
        }

        public double I { get; private set; }
        public double J { get; private set; }
        public double n { get; private set; }
    }
}
