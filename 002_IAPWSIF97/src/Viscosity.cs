/*
 * Computes the viscosity of water and steam in Pa.s from density and temperature, after reducing
 * both by their critical values. The result is a dilute-gas term times a finite-density term,
 * scaled by 1E-6 Pa.s, with fitted tables read from ViscosityCoefficients. The pattern mirrors
 * ThermalConductivity, and Region5Properties calls GetViscosity with the density it derives from
 * specific volume.
 */
using System;
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    /// <summary>
    /// Calculates the viscosity of water and steam
    /// </summary>
    public static class Viscosity
    {
        private static double _criticalDensity = 322;
        private static double _criticalTemperature = 647.096;
        private static double _referenceViscosity = 1E-6;

        private static double CriticalEnhancementContribution(double reducedDensity, double reducedTemperature)
        {
            return 1;
        }

        /// <summary>
        /// Returns 100·sqrt(reducedTemperature) over the sum of the four HiCoefficients, each
        /// divided by reducedTemperature to the power i. At reducedTemperature 1 the sum is
        /// 4.2771914, giving about 23.38.
        /// </summary>
        private static double DiluteGasLimitContribution(double reducedTemperature)
        {
            double rtSqrt = 100 * Math.Sqrt(reducedTemperature);
            double denominator = 0;
            for (int i = 0; i <= 3; i++)
            {
                denominator += ViscosityCoefficients.HiCoefficients[i] / DoubleExtensions.Power(reducedTemperature, i);
            }

            return rtSqrt / denominator;
        }

        private static double FiniteDensityContribution(double reducedDensity, double reducedTemperature)
        {
            double[] temperatureTerms = new double[6];
            double inverseTrMinusOne = (1.0 / reducedTemperature - 1.0);
            for (int i = 0; i <= 5; i++)
            {
                temperatureTerms[i] = DoubleExtensions.Power(inverseTrMinusOne, i);
            }

            double[] densityTerms = new double[7];
            double rminus1 = (reducedDensity - 1.0);
            for (int i = 0; i <= 6; i++)
            {
                densityTerms[i] = DoubleExtensions.Power(rminus1, i);
            }

            double sum = 0;
            for (int i = 0; i <= 20; i++)
            {
                RegionCoefficient c = ViscosityCoefficients.HijCoefficients[i];
                sum += temperatureTerms[c.I] * densityTerms[c.J] * c.n;
            }

            return Math.Exp(reducedDensity * sum);
        }

        /// <summary>
        /// Gets the viscosity in Pa.sec in region 1, 2, and 5
        /// </summary>
        /// <param name="density">
        /// <para>kg/m3</para>
        /// </param>
        /// <param name="temperature">
        /// <para>K</para>
        /// </param>
        /// <returns>Returns the viscosity in Pa.sec</returns>
        public static double GetViscosity(double density, double temperature)
        {
            // Dividing by the critical values makes both inputs dimensionless; for example, a
            // density of 322 kg/m3 reduces to 1.
            double reducedDensity = density / _criticalDensity;
            double reducedTemperature = temperature / _criticalTemperature;

            return _referenceViscosity * DiluteGasLimitContribution(reducedTemperature) *
                   FiniteDensityContribution(reducedDensity, reducedTemperature) *
                   CriticalEnhancementContribution(reducedDensity, reducedTemperature);
        }
    }

    internal static class ViscosityCoefficients
    {
        public static double gamma = 1.239;
        public static double Gamma0 = 0.06;

        /// <summary>
        /// Read in order as the factors for powers 0 to 3 of 1/reducedTemperature.
        /// </summary>
        public static double[] HiCoefficients = new double[] {1.67752, 2.20462, 0.6366564, -0.241605};

        public static RegionCoefficient[] HijCoefficients =
        {
            new RegionCoefficient(0, 0, 0.520094),
            new RegionCoefficient(1, 0, 0.0850895),
            new RegionCoefficient(2, 0, -1.08374),
            new RegionCoefficient(3, 0, -0.289555),
            new RegionCoefficient(0, 1, 0.222531),
            new RegionCoefficient(1, 1, 0.999115),
            new RegionCoefficient(2, 1, 1.88797),
            new RegionCoefficient(3, 1, 1.26613),
            new RegionCoefficient(5, 1, 0.120573),
            new RegionCoefficient(0, 2, -0.281378),
            new RegionCoefficient(1, 2, -0.906851),
            new RegionCoefficient(2, 2, -0.772479),
            new RegionCoefficient(3, 2, -0.489837),
            new RegionCoefficient(4, 2, -0.25704),
            new RegionCoefficient(0, 3, 0.161913),
            new RegionCoefficient(1, 3, 0.257399),
            new RegionCoefficient(0, 4, -0.0325372),
            new RegionCoefficient(3, 4, 0.0698452),
            new RegionCoefficient(4, 5, 0.00872102),
            new RegionCoefficient(3, 6, -0.00435673),
            new RegionCoefficient(5, 6, -0.000593264)
        };

        public static double Psi0 = 0.13;
        public static double ReciprocalqC = 1.90;
        public static double ReciprocalqD = 1.10;
        public static double Tr = 1.5;
        public static double v = 0.63;
        public static double Xmu = 0.068;
    }
}
