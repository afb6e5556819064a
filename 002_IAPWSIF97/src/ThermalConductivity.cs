/*
 * Computes the thermal conductivity of water and steam in W/m-K. Both public methods first divide
 * density and temperature by the critical values. They then multiply a dilute-gas term by a
 * finite-density term, and each term reads its fitted constants from
 * ThermalConductivityCoefficients. GetThermalConductivity also adds a critical-enhancement term,
 * built through Chi, YValue and ZValue, which needs heat capacities, zetaRhoT and viscosity from
 * the caller. The no-correction method needs only density and temperature, and Region5Properties
 * calls it.
 */
using System;
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    /// <summary>
    /// Calculates the thermal conductivity of water and steam
    /// </summary>
    public static class ThermalConductivity
    {
        private static double _criticalDensity = 322;
        private static double _criticalPressure = 22.064E6;
        private static double _criticalTemperature = 647.096;
        private static double _gasConstant = 461.51805;
        /// <summary>
        /// The summed dimensionless result is scaled by 0.001 W/m-K, and 1E-6 Pa.s divided by the
        /// caller's viscosity gives the inverse reduced viscosity.
        /// </summary>
        private static double _referenceConductivity = 0.001;
        private static double _referenceViscosity = 1E-6;
        
        /// <summary>
        /// Takes the supplied reduced zetaRhoT minus the ZetaRhoTr value at this density scaled by
        /// Tr over the reduced temperature, and multiplies the difference by the reduced density.
        /// Clamping at zero means the enhancement vanishes far from the critical region. It also
        /// stops YValue from raising a negative base to the fractional power v/gamma, which
        /// Math.Pow would turn into NaN.
        /// </summary>
        private static double Chi(double reducedDensity, double reducedTemperature, double reducedZetaRhoT)
        {
            return Math.Max(0,
                reducedDensity *
                (reducedZetaRhoT - ZetaRhoTr(reducedDensity) * ThermalConductivityCoefficients.Tr / reducedTemperature));
        }

        /// <summary>
        /// Product of Lambda, reduced density, reduced cp, reduced temperature, inverse reduced
        /// viscosity and ZValue; whenever Chi clamps to zero, y is zero, ZValue returns 0 and so
        /// does this whole term.
        /// </summary>
        private static double CriticalEnhancementContribution(double reducedDensity, double reducedTemperature,
            double reducedCp, double inverseKappa, double reducedZetaRhoT, double inverseReducedViscosity)
        {
            double zvalue = ZValue(YValue(reducedDensity, reducedTemperature, reducedZetaRhoT), reducedDensity,
                inverseKappa);
            return ThermalConductivityCoefficients.Lambda * reducedDensity * reducedCp * reducedTemperature *
                   inverseReducedViscosity * zvalue;
        }

        /// <summary>
        /// Returns sqrt(reducedTemperature) over the sum of the five LkCoefficients, each divided
        /// by reducedTemperature to the power i. At reducedTemperature 1 that sum is about 0.0194,
        /// so the term is about 51.5.
        /// </summary>
        private static double DiluteGasLimitContribution(double reducedTemperature)
        {

            double rtSqrt = Math.Sqrt(reducedTemperature);
            double denominator = 0;
            for (int i = 0; i <= 4; i++)
            {
                denominator += ThermalConductivityCoefficients.LkCoefficients[i] /
                               DoubleExtensions.Power(reducedTemperature, i);
            }

            return rtSqrt / denominator;
        }

        /// <summary>
        /// Builds the five powers of (1/reducedTemperature - 1) and the six powers of
        /// (reducedDensity - 1) once, instead of inside the 30-term loop, then returns
        /// exp(reducedDensity * sum).
        /// </summary>
        private static double FiniteDensityContribution(double reducedDensity, double reducedTemperature)
        {
            double[] temperatureTerms = new double[5];
            double inverseTrMinusOne = (1.0 / reducedTemperature - 1.0);
            for (int i = 0; i <= 4; i++)
            {
                temperatureTerms[i] = DoubleExtensions.Power(inverseTrMinusOne, i);
            }

            double[] densityTerms = new double[6];
            double rminus1 = (reducedDensity - 1.0);
            for (int i = 0; i <= 5; i++)
            {
                densityTerms[i] = DoubleExtensions.Power(rminus1, i);
            }

            double sum = 0;
            for (int i = 0; i <= 29; i++)
            {
                RegionCoefficient c = ThermalConductivityCoefficients.LijCoefficients[i];
                sum += temperatureTerms[c.I] * densityTerms[c.J] * c.n;
            }

            return Math.Exp(reducedDensity * sum);
        }

        /// <summary>
        /// Scales Chi by Gamma0, raises it to v/gamma (about 0.508), then multiplies by qD times
        /// xi0 (2.5 × 0.13 = 0.325); a Chi of zero gives zero.
        /// </summary>
        private static double YValue(double reducedDensity, double reducedTemperature, double reducedZetaRhoT)
        {
            return ThermalConductivityCoefficients.qD * ThermalConductivityCoefficients.xi0 *
                   Math.Pow(
                       Chi(reducedDensity, reducedTemperature, reducedZetaRhoT) / ThermalConductivityCoefficients.Gamma0,
                       ThermalConductivityCoefficients.vDivgamma);
        }

        /// <summary>
        /// Picks one of five six-term polynomials by the reduced-density band, with each upper
        /// bound inclusive, and returns the reciprocal of that polynomial. For example,
        /// reducedDensity 1.0 is above 0.776397516 and at most 1.242236025, so the third row is
        /// used.
        /// </summary>
        private static double ZetaRhoTr(double reducedDensity)
        {
            double[] coefficients = null;
            if (reducedDensity <= 0.310559006)
            {
                coefficients = ThermalConductivityCoefficients.zetaCoefficients[0];
            }
            else if (reducedDensity <= 0.776397516)
            {
                coefficients = ThermalConductivityCoefficients.zetaCoefficients[1];
            }
            else if (reducedDensity <= 1.242236025)
            {
                coefficients = ThermalConductivityCoefficients.zetaCoefficients[2];
            }
            else if (reducedDensity <= 1.863354037)
            {
                coefficients = ThermalConductivityCoefficients.zetaCoefficients[3];
            }
            else
            {
                coefficients = ThermalConductivityCoefficients.zetaCoefficients[4];
            }

            double sum = 0;
            for (int i = 0; i <= 5; i++)
            {
                sum += coefficients[i] * DoubleExtensions.Power(reducedDensity, i);
            }

            return 1.0 / sum;
        }

        /// <summary>
        /// Returns zero below 1.2E-7, which also keeps the 2/(pi*y) factor and 1/y from dividing by
        /// zero. Otherwise it weighs atan(y) against y by inverseKappa and subtracts an exponential
        /// term that depends on the reduced density.
        /// </summary>
        private static double ZValue(double yValue, double reducedDensity, double inverseKappa)
        {
            if (yValue < 1.20E-7)
                return 0;
            double noKappaValue = 2 / (Math.PI * yValue) * ((1 - inverseKappa) * Math.Atan(yValue) +
                                                            inverseKappa * yValue - (1 - Math.Exp(-1 /
                                                                (1 / yValue + DoubleExtensions.Power(yValue, 2) /
                                                                 (3 * DoubleExtensions.Power(reducedDensity, 2))))));

            return noKappaValue;
        }

        /// <summary>
        /// Gets the thermal conductivity in region 1, 2, and 5
        /// </summary>
        /// <param name="density">
        /// <para>kg/m3</para>
        /// </param>
        /// <param name="temperature">
        /// <para>K</para>
        /// </param>
        /// <param name="isobaricHeatCapacity">
        /// <para>J/kg-K</para>
        /// </param>
        /// <param name="isochoricHeatCapacity">
        /// <para>J/kg-K</para>
        /// </param>
        /// <param name="zetaRhoT">
        /// <para>kPa.sec</para>
        /// </param>
        /// <param name="viscosity">
        /// <para>Pa.sec</para>
        /// </param>
        /// <returns>W/m-K</returns>
        public static double GetThermalConductivity(double density, double temperature, double isobaricHeatCapacity,
            double isochoricHeatCapacity, double zetaRhoT, double viscosity)
        {
            double reducedDensity = density / _criticalDensity;
            double reducedTemperature = temperature / _criticalTemperature;
            double reducedCp = isobaricHeatCapacity / _gasConstant;
            double reducedZetaRhoT = (_criticalPressure * zetaRhoT) / (_criticalDensity);
            // inverseKappa is cv/cp; reducedCp is dimensionless because cp and the gas constant
            // are both in J/kg-K.
            double inverseKappa = isochoricHeatCapacity / isobaricHeatCapacity;

            // A negative or oversized reduced cp is replaced by 1.0E13 before it enters the
            // enhancement term, so for example -5 becomes 1.0E13.
            if (reducedCp < 0 || reducedCp > 1.0E13)
                reducedCp = 1.0E13;
            if (zetaRhoT < 0 || zetaRhoT > 1.0E13)
                zetaRhoT = 1.0E13;

            double inverseReducedViscosity = _referenceViscosity / viscosity;

            // The enhancement is added to the product of the other two terms rather than
            // multiplying it, and the total is scaled to W/m-K.
            return _referenceConductivity * (DiluteGasLimitContribution(reducedTemperature) *
                                             FiniteDensityContribution(reducedDensity, reducedTemperature) +
                                             CriticalEnhancementContribution(reducedDensity, reducedTemperature,
                                                 reducedCp, inverseKappa, reducedZetaRhoT, inverseReducedViscosity));
        }

        /// <summary>
        /// Gets the thermal conductivity excepting the critical correction in region 1, 2, and 5
        /// </summary>
        /// <param name="density">
        /// <para>kg/m3</para>
        /// </param>
        /// <param name="temperature">
        /// <para>K</para>
        /// </param>
        /// <returns>W/m-K</returns>
        public static double GetThermalConductivityNoCriticalCorrection(double density, double temperature)
        {
            double reducedDensity = density / _criticalDensity;
            double reducedTemperature = temperature / _criticalTemperature;
            
            return _referenceConductivity * (DiluteGasLimitContribution(reducedTemperature) *
                                             FiniteDensityContribution(reducedDensity, reducedTemperature));
        }
    }

    internal static class ThermalConductivityCoefficients
    {
        public static double gamma = 1.239;
        public static double Gamma0 = 0.06;
        public static double Lambda = 177.8514;

        public static RegionCoefficient[] LijCoefficients =
        {
            new RegionCoefficient(0, 0, 1.60397357),
            new RegionCoefficient(0, 1, -0.646013523),
            new RegionCoefficient(0, 2, 0.111443906),
            new RegionCoefficient(0, 3, 0.102997357),
            new RegionCoefficient(0, 4, -0.0504123634),
            new RegionCoefficient(0, 5, 0.00609859258),
            new RegionCoefficient(1, 0, 2.33771842),
            new RegionCoefficient(1, 1, -2.78843778),
            new RegionCoefficient(1, 2, 1.53616167),
            new RegionCoefficient(1, 3, -0.463045512),
            new RegionCoefficient(1, 4, 0.0832827019),
            new RegionCoefficient(1, 5, -0.00719201245),
            new RegionCoefficient(2, 0, 2.19650529),
            new RegionCoefficient(2, 1, -4.54580785),
            new RegionCoefficient(2, 2, 3.55777244),
            new RegionCoefficient(2, 3, -1.40944978),
            new RegionCoefficient(2, 4, 0.275418278),
            new RegionCoefficient(2, 5, -0.0205938816),
            new RegionCoefficient(3, 0, -1.21051378),
            new RegionCoefficient(3, 1, 1.60812989),
            new RegionCoefficient(3, 2, -0.621178141),
            new RegionCoefficient(3, 3, 0.0716373224),
            new RegionCoefficient(3, 4, 0),
            new RegionCoefficient(3, 5, 0),
            new RegionCoefficient(4, 0, -2.720337),
            new RegionCoefficient(4, 1, 4.57586331),
            new RegionCoefficient(4, 2, -3.18369245),
            new RegionCoefficient(4, 3, 1.1168348),
            new RegionCoefficient(4, 4, -0.19268305),
            new RegionCoefficient(4, 5, 0.012913842)
        };

        public static double[] LkCoefficients =
        {
            0.002443221, 0.01323095, 0.006770357, -0.003454586, 0.0004096266
        };

        public static double qD = 2.5;
        public static double Tr = 1.5;
        public static double v = 0.630;
        /// <summary>
        /// Static initializers run in text order, so v and gamma are already set here; placed above
        /// either one, it would read 0 and yield 0 or infinity.
        /// </summary>
        public static double vDivgamma = v / gamma;
        public static double xi0 = 0.13;

        /// <summary>
        /// Five rows of six coefficients, one row per ZetaRhoTr density band from lowest to
        /// highest, each row applied to powers 0 to 5.
        /// </summary>
        public static double[][] zetaCoefficients =
        {
            new double[]
            {
                6.53786807199516, -5.61149954923348, 3.39624167361325, -2.27492629730878, 10.2631854662709,
                1.97815050331519
            },
            new double[]
            {
                6.52717759281799, -6.30816983387575, 8.08379285492595, -9.82240510197603, 12.1358413791395,
                -5.54349664571295
            },
            new double[]
            {
                5.35500529896124, -3.96415689925446, 8.91990208918795, -12.033872950579, 9.19494865194302,
                -2.16866274479712
            },
            new double[]
            {
                1.55225959906681, 0.464621290821181, 8.93237374861479, -11.0321960061126, 6.1678099993336,
                -0.965458722086812
            },
            new double[]
            {
                1.11999926419994, 0.595748562571649, 9.8895256507892, -10.325505114704, 4.66861294457414,
                -0.503243546373828
            }
        };
    }
}
