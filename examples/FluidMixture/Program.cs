using System;
using System.Globalization;
using FluidPropertiesCore;
using IAPWS_IF97;

namespace FluidMixture
{
    /// <summary>
    /// Example: mixes the two phases of boiling water at a pressure (Pa) and a vapour mass fraction
    /// into one fluid through 001's FluidProperties, and prints the mixture's values.
    /// </summary>
    static class Program
    {
        static int Main(string[] args)
        {
            if (args.Length != 2)
            {
                Console.WriteLine("usage: FluidMixture.exe <pressure Pa> <vapour mass fraction>");
                return 1;
            }
            double pressure = double.Parse(args[0], CultureInfo.InvariantCulture);
            double fraction = double.Parse(args[1], CultureInfo.InvariantCulture);
            IFluidProperties twoPhase = IAPWS97.GetPressureVapourMassFraction(pressure, fraction);
            if (twoPhase == null)
            {
                Console.WriteLine(FormattableString.Invariant($"No two-phase state at {pressure} Pa: the pressure must be below the critical pressure, 22064000 Pa."));
                return 1;
            }
            IFluidProperties mixture = new FluidPropertiesCore.FluidProperties(twoPhase.Phases).ToCachingProperties();
            Console.WriteLine(FormattableString.Invariant($"Density  {mixture.MassDensity:G9} kg/m3"));
            Console.WriteLine(FormattableString.Invariant($"Enthalpy {mixture.MassEnthalpy:G9} J/kg"));
            Console.WriteLine(FormattableString.Invariant($"Entropy  {mixture.MassEntropy:G9} J/(kg K)"));
            return 0;
        }
    }
}
