/*
 * Gathers the fixed numbers the IAPWS-IF97 code shares: the critical point of water, the gas
 * constant and molar mass, the pressure and temperature limits of the regions, and default
 * tolerances.
 */
using System;

namespace IAPWS_IF97
{
    internal static class CommonParameters
    {
        internal const double CriticalDensity = 322;
        /// <summary>
        /// Pressures in this class are in pascals, so 22.064E6 is 22.064 MPa and
        /// Region123UpperPressure is 100 MPa.
        /// </summary>
        internal const double CriticalPressure = 22.064E6;
        internal const double CriticalTemperature = 647.096;
        internal const double GasConstant = 461.526;
        internal const double MolecularWeight = 0.01801528;
        internal const double Pi = Math.PI;
        internal const double Region123UpperPressure = 100E6;
        internal const double Region1UpperTemperatureBoundary = 623.15;
        internal const double Region5LowerTemperatureBoundary = 1073.15;
        internal const double Region5UpperPressure = 50E6;
        internal const double Region5UpperTemperatureBoundary = 2273.15;
        internal const double Boundary13SaturationPressure = 16.5291642526E6;
        internal const double DefaultMassEnthalpyTolerance = 1E-1;
        internal const double DefaultPressureTolerance = 1E-1;
        internal const double DefaultMassEntropyTolerance = 1E-4;

    }

}
