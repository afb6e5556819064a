/*
 * Groups three double arrays from the constructor; the properties can't be reassigned, but the
 * array elements stay shared with the caller.
 */
namespace IAPWS_IF97
{
    class ABC
    {
        public ABC(double[] a, double[] b, double[] c)
        {
            AParameters = a;
            BParameters = b;
            CParameters = c;
        }

        public double[] AParameters { get; }
        public double[] BParameters { get; }
        public double[] CParameters { get; }
    }
}
