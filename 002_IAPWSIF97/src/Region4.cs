using FluidPropertiesCore;
using System;

namespace IAPWS_IF97
{
    public static class Region4
    {
        // Reference pressure for IAPWS-IF97 Region 4
        private const double _referencePressure = 1000000;

        /// <summary>
        /// This function calculates the saturation pressure (Pa) using
        /// Equation 30, 31 & 32, page 14
        /// </summary>
        /// <param name="temperature">Temperature (K)</param>
        /// <returns>Saturation pressure</returns>
        public static double CalculateSaturationPressure(double temperature)
        {
            double theta = temperature + Region4Coefficients.Coefficients[8] / (temperature - Region4Coefficients.Coefficients[9]);

            double A = theta * theta + Region4Coefficients.Coefficients[0] * theta + Region4Coefficients.Coefficients[1];
            double B = Region4Coefficients.Coefficients[2] * theta * theta + Region4Coefficients.Coefficients[3] * theta + Region4Coefficients.Coefficients[4];
            double C = Region4Coefficients.Coefficients[5] * theta * theta + Region4Coefficients.Coefficients[6] * theta + Region4Coefficients.Coefficients[7];

            // The quadratic in beta is solved in the form 2C/(-B + sqrt(...)) and the result is
            // raised to the fourth power to recover p/1 MPa. If the discriminant is negative,
            // Math.Sqrt returns NaN.
            return Math.Pow((2 * C / (-B + Math.Sqrt(Math.Pow(B, 2) - 4 * A * C))), 4) * _referencePressure;
        }



        /// <summary>
        /// Saturation pressure (Pa) as a function of massEnthalpy & massEntropy
        /// </summary>
        /// <param name="massEntalpy"></param>
        /// <param name="massEntropy"></param>
        /// <returns></returns>
        public static double CalculateSaturationPressureHS(double massEntalpy, double massEntropy)
        {
            // Pressure is obtained through the enthalpy-entropy saturation temperature, so it
            // inherits that correlation's validity range.
            return CalculateSaturationPressure(CalculateSaturationTemperatureHS(massEntalpy, massEntropy));
        }



        /// <summary>
        /// This function calculates the saturation temperature using
        /// Equations 35, 36 & 37, page 16
        /// </summary>
        /// <param name="pressure"></param>
        /// <returns></returns>
        public static double CalculateSaturationTemperature(double pressure)
        {
            // Beta is the fourth root of the reduced pressure, so pressure in pascals maps to beta
            // = (p/1 MPa)^0.25. For example, 16 MPa gives beta = 2.
            double beta = Math.Pow((pressure / _referencePressure), 0.25);

            double E = beta * beta + Region4Coefficients.Coefficients[2] * beta + Region4Coefficients.Coefficients[5];
            double F = Region4Coefficients.Coefficients[0] * beta * beta + Region4Coefficients.Coefficients[3] * beta + Region4Coefficients.Coefficients[6];
            double G = Region4Coefficients.Coefficients[1] * beta * beta + Region4Coefficients.Coefficients[4] * beta + Region4Coefficients.Coefficients[7];

            // This root of the quadratic in the reduced temperature is paired with the smaller
            // root taken on the next line. Together they invert the pressure equation for
            // temperatures in kelvin.
            double D = 2 * G / (-F - Math.Sqrt(Math.Pow(F, 2) - 4 * E * G));            

            return 0.5 * (Region4Coefficients.Coefficients[9] + D - Math.Sqrt(Math.Pow((Region4Coefficients.Coefficients[9] + D), 2) - 4 * (Region4Coefficients.Coefficients[8] + Region4Coefficients.Coefficients[9] * D)));
        }

        /// <summary>
        /// This function calculates the saturation temperature using enthalpy & entropy
        /// Equations 37, 38 & 39, page 16
        /// </summary>
        /// <param name="massEnthalpy"></param>
        /// <param name="massEntropy"></param>
        /// <returns></returns>
        public static double CalculateSaturationTemperatureHS(double massEnthalpy, double massEntropy)
        {
            double eta = massEnthalpy / 2800000;
            double sigma = massEntropy / 9200;

            double sum = 0.0;

            for (int i = 0; i < 36; i++)
            {
                RegionCoefficient coefficient = Region4Coefficients.SaturatedTemperatureHSCoefficients[i];

                sum += coefficient.n * DoubleExtensions.Power((eta - 0.119), coefficient.I) * DoubleExtensions.Power((sigma - 1.07), coefficient.J);
            }

            return sum * 550;
        }



        /// <summary>
        /// This function calculates the surface tension
        /// Page 36
        /// </summary>
        /// <param name="temperature"></param>
        /// <returns></returns>
        public static double CalculateSurfaceTension(double temperature)
        {
            // Theta reaches 0 at 647.096 K. Above that temperature Math.Pow of a negative base
            // gives NaN.
            double theta = 1 - temperature / CommonParameters.CriticalTemperature;
            
            return (0.235800) * Math.Pow(theta, 1.2560000) * (1 - 0.625000 * theta);
        }



        /// <summary>
        /// This function calculates the vapour fraction using massEnthalpy and massEntropy
        /// Also known as Dryness fraction
        /// </summary>
        /// <param name="massEnthalpy"></param>
        /// <param name="massEntropy"></param>
        /// <returns></returns>
        public static double CalculateVapourFractionHS(double massEnthalpy, double massEntropy)
        {
            double T = CalculateSaturationTemperatureHS(massEnthalpy, massEntropy);
            double p = CalculateSaturationPressure(T);

            // Saturated liquid enthalpy comes from Region 1 and saturated vapour enthalpy from
            // Region 2, both at the saturation pressure and temperature just derived.
            double hf = Region1.GetMassEnthalpy(p, T);
            double hg = Region2.GetMassEnthalpy(p, T);

            // Quality is taken from enthalpy alone, with liquid and vapour enthalpy evaluated at
            // the same saturation point. Input at hf gives 0, input at hg gives 1, and values
            // outside that range fall outside 0..1 without clamping.
            return (massEnthalpy - hf) / (hg - hf);
        }

    }   // end of class
}
