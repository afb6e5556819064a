/*
 * Command-line example that reads a pressure in Pa and a temperature in K, asks
 * IAPWS97.GetPTProperties for the state of water at that point, and prints the whole-fluid
 * properties followed by values taken from its first phase. It prints a usage line and returns 1
 * unless exactly two arguments are given; otherwise it returns 0 after printing.
 */
using System;
using System.Globalization;
using FluidPropertiesCore;
using IAPWS_IF97;

namespace WaterProperties
{
    /// <summary>
    /// Example: prints the state of water or steam at a pressure (Pa) and a temperature (K).
    /// </summary>
    static class Program
    {
        static int Main(string[] args)
        {
            if (args.Length != 2)
            {
                Console.WriteLine("usage: WaterProperties.exe <pressure Pa> <temperature K>");
                return 1;
            }
            // With the invariant culture, "3.5e6" or "101325.5" parse the same under any system
            // locale. Text that is not a number makes double.Parse throw, and nothing here catches
            // it.
            double pressure = double.Parse(args[0], CultureInfo.InvariantCulture);
            double temperature = double.Parse(args[1], CultureInfo.InvariantCulture);
            IFluidProperties state = IAPWS97.GetPTProperties(pressure, temperature);
            // Only the first phase is read: the lines from isobaric heat capacity down come from
            // it, and the lines above come from the whole state.
            IPhaseProperties phase = state.Phases[0];
            Console.WriteLine(FormattableString.Invariant($"Pressure            {state.Pressure} Pa"));
            Console.WriteLine(FormattableString.Invariant($"Temperature         {state.Temperature} K"));
            // FormattableString.Invariant keeps a dot as the decimal separator, and G9 prints up
            // to nine significant digits.
            Console.WriteLine(FormattableString.Invariant($"Density             {state.MassDensity:G9} kg/m3"));
            Console.WriteLine(FormattableString.Invariant($"Specific volume     {state.SpecificVolume:G9} m3/kg"));
            Console.WriteLine(FormattableString.Invariant($"Enthalpy            {state.MassEnthalpy:G9} J/kg"));
            Console.WriteLine(FormattableString.Invariant($"Entropy             {state.MassEntropy:G9} J/(kg K)"));
            Console.WriteLine(FormattableString.Invariant($"Internal energy     {state.MassInternalEnergy:G9} J/kg"));
            Console.WriteLine(FormattableString.Invariant($"Isobaric heat cap.  {phase.MassIsobaricHeatCapacity:G9} J/(kg K)"));
            Console.WriteLine(FormattableString.Invariant($"Isochoric heat cap. {phase.MassIsochoricHeatCapacity:G9} J/(kg K)"));
            Console.WriteLine(FormattableString.Invariant($"Speed of sound      {phase.SpeedOfSound:G9} m/s"));
            Console.WriteLine(FormattableString.Invariant($"Viscosity           {phase.Viscosity:G9} Pa s"));
            Console.WriteLine(FormattableString.Invariant($"Thermal conductivity {phase.ThermalConductivity:G9} W/(m K)"));
            return 0;
        }
    }
}
