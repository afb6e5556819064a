/*
 * Evaluates steam properties in region 2 of IAPWS-IF97 from a dimensionless Gibbs free energy made
 * of an ideal-gas part and a 43-term residual part in pi and tau − 0.5. Each forward property
 * method reduces pressure by 1 MPa and temperature as 540 K over T. It then combines ideal and
 * residual partial derivatives from the private sum helpers and scales by
 * CommonParameters.GasConstant. The backward methods instead pick subregion 2a, 2b or 2c from
 * pressure and a boundary, then sum one polynomial from Region2Coefficients to give temperature.
 * Apart from those tables and two constants the class keeps no state, so the methods can be called
 * in any order.
 */
using System;
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    using static Region2Coefficients;

    /// <summary>
    /// Class containing physical properties of water.
    /// Meant to be called from Water static class.
    /// For conventions and units see IAPWS standard.
    /// </summary>
    public static class Region2
    {
        /// <summary>
        /// Reduced pressure pi is pressure over this 1 MPa, so 5e6 Pa gives pi = 5; pressure must
        /// be positive because the ideal part takes ln(pi) and 1/pi.
        /// </summary>
        private const double _pressureReference = 1000000;
        /// <summary>
        /// Temperature enters as tau = 540 / T, so 600 K gives tau = 0.9, and the residual sums
        /// then work with tau − 0.5 = 0.4.
        /// </summary>
        private const double _temperatureReference = 540;


        private static double GetB2bcMassEnthalpy(double reducedPressure)
        {
            return B2bc[3] + Math.Sqrt((reducedPressure - B2bc[4]) /
                                       B2bc[2]);
        }


        /// <summary>
        /// Gives the boundary between subregions 2b and 2c as a quadratic in enthalpy in kJ/kg,
        /// using B2bc entries 0, 1 and 2 as constant, linear and quadratic coefficients, and
        /// returns the boundary pressure in MPa.
        /// </summary>
        private static double GetB2bcPressure(double reducedMassEnthalpy)
        {
            return B2bc[0] + B2bc[1] * reducedMassEnthalpy + B2bc[2] *
                   reducedMassEnthalpy * reducedMassEnthalpy;
        }


        private static double Gibbs(double reducedPressure,
                                    double inverseReducedTemperature)
        {
            return IdealGibbs(reducedPressure, inverseReducedTemperature) +
                   ResidualGibbs(reducedPressure, inverseReducedTemperature);
        }


        /// <summary>
        /// First tau-derivative of the ideal part, the sum of n·J·tau^(J−1) over the Ideal rows;
        /// the J = 0 row adds nothing because of its J factor. The bound 9 is the length of Ideal,
        /// as is the bound in the other two ideal loops.
        /// </summary>
        private static double IdealFirstInverseTemperatureDerivative(
            double inverseReducedTemperature)
        {
            var sum = 0.0;
            for (var i = 0; i < 9; i++)
            {
                var x = Ideal[i];
                sum += x.no * x.Jo * inverseReducedTemperature.Power(
                          x.Jo - 1);
            }

            return sum;
        }


        /// <summary>
        /// The ideal part depends on pi only through ln(pi), so its pi-derivative is 1/pi with no
        /// tau dependence, and the ideal mixed pi–tau derivative is zero.
        /// </summary>
        private static double IdealFirstPressureDerivative(
            double reducedPressure)
        {
            return 1.0 / reducedPressure;
        }


        /// <summary>
        /// Undifferentiated ideal part ln(pi) + sum n·tau^J; the logarithm makes pi = 0 give
        /// negative infinity and negative pi give NaN.
        /// </summary>
        private static double IdealGibbs(double reducedPressure,
                                         double inverseReducedTemperature)
        {
            var sum = Math.Log(reducedPressure);

            for (var i = 0; i < 9; i++)
            {
                var x = Ideal[i];
                sum += x.no * inverseReducedTemperature.Power(x.Jo);
            }

            return sum;
        }


        /// <summary>
        /// Second tau-derivative n·J·(J−1)·tau^(J−2); the J = 0 and J = 1 rows drop out through
        /// J·(J−1), so only the other seven Ideal rows affect cp, cv and the speed of sound.
        /// </summary>
        private static double IdealSecondInverseTemperatureDerivative(
            double inverseReducedTemperature)
        {
            var sum = 0.0;
            for (var i = 0; i < 9; i++)
            {
                var x = Ideal[i];
                sum += x.no * x.Jo * (x.Jo - 1) *
                       inverseReducedTemperature.Power(x.Jo - 2);
            }

            return sum;
        }


        /// <summary>
        /// Derivative of 1/pi with respect to pi, e.g. pi = 2 gives −0.25.
        /// </summary>
        private static double IdealSecondPressureDerivative(
            double reducedPressure)
        {
            return -1.0 / (reducedPressure * reducedPressure);
        }


        /// <summary>
        /// Mixed pi–tau second derivative of the residual part, n·I·J·pi^(I−1)·(tau − 0.5)^(J−1);
        /// cv, the speed of sound and the thermal expansion coefficient use it, and rows with J = 0
        /// add nothing.
        /// </summary>
        private static double ResidualFirstDerivative(double reducedPressure,
                                                      double
                                                          inverseReducedTemperature)
        {
            var sum = 0.0;

            // Every residual sum loops to 43, the length of Residual, so rows there must change
            // together with all six of these bounds.
            for (var i = 0; i < 43; i++)
            {
                var x = Residual[i];
                sum += x.n * x.I * x.J * reducedPressure.Power(x.I - 1) *
                       (inverseReducedTemperature - 0.5).Power(x.J - 1);
            }

            return sum;
        }


        /// <summary>
        /// Residual tau-derivative n·J·pi^I·(tau − 0.5)^(J−1); the 0.5 shift has inner derivative
        /// 1, so no extra factor appears.
        /// </summary>
        private static double ResidualFirstInverseTemperatureDerivative(
            double reducedPressure,
            double inverseReducedTemperature)
        {
            var sum = 0.0;

            for (var i = 0; i < 43; i++)
            {
                var x = Residual[i];
                sum += x.n * x.J * reducedPressure.Power(x.I) *
                       (inverseReducedTemperature - 0.5).Power(x.J - 1);
            }

            return sum;
        }


        private static double ResidualFirstPressureDerivative(
            double reducedPressure,
            double inverseReducedTemperature)
        {
            var sum = 0.0;

            for (var i = 0; i < 43; i++)
            {
                var x = Residual[i];
                sum += x.n * x.I * reducedPressure.Power(x.I - 1) *
                       (inverseReducedTemperature - 0.5).Power(x.J);
            }

            return sum;
        }


        /// <summary>
        /// Residual sum n·pi^I·(tau − 0.5)^J, added to IdealGibbs to form the full dimensionless
        /// Gibbs value gamma.
        /// </summary>
        private static double ResidualGibbs(double reducedPressure,
                                             double inverseReducedTemperature)
        {
            var sum = 0.0;

            for (var i = 0; i < 43; i++)
            {
                var x = Residual[i];
                sum += x.n * reducedPressure.Power(x.I) *
                       (inverseReducedTemperature - 0.5).Power(x.J);
            }

            return sum;
        }


        /// <summary>
        /// Residual second tau-derivative; rows with J = 0 or J = 1 vanish through the factor
        /// J·(J−1).
        /// </summary>
        private static double ResidualSecondInverseTemperatureDerivative(
            double reducedPressure,
            double inverseReducedTemperature)
        {
            var sum = 0.0;

            for (var i = 0; i < 43; i++)
            {
                var x = Residual[i];
                sum += x.n * x.J * (x.J - 1) * reducedPressure.Power(x.I) *
                       (inverseReducedTemperature - 0.5).Power(x.J - 2);
            }

            return sum;
        }


        /// <summary>
        /// Residual second pi-derivative; rows with I = 1 vanish through I·(I−1), so the
        /// contributing rows have I ≥ 2 and a non-negative exponent I − 2.
        /// </summary>
        private static double ResidualSecondPressureDerivative(
            double reducedPressure,
            double inverseReducedTemperature)
        {
            var sum = 0.0;

            for (var i = 0; i < 43; i++)
            {
                var x = Residual[i];
                sum += x.n * x.I * (x.I - 1) * reducedPressure.Power(x.I - 2) *
                       (inverseReducedTemperature - 0.5).Power(x.J);
            }

            return sum;
        }

        /// <summary>
        /// internal function to calculate drho/dP given pressure and temperature
        /// positive sign added to match sign of all other properties
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns></returns>
        internal static double GetdRhodP(double pressure, double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;

            // With v = R·T·gamma_pi/p_ref, differentiating 1/v by pressure gives
            // −gamma_pipi/(R·T·gamma_pi²) because the p_ref factors cancel; left-to-right
            // evaluation makes this (−1/(R·T))·gamma_pipi divided by gamma_pi squared, each gamma
            // derivative being the ideal term plus the residual term.
            return -1.0 / (CommonParameters.GasConstant * temperature) *
                   (IdealSecondPressureDerivative(reducedPressure) +
                    ResidualSecondPressureDerivative(reducedPressure,
                                                     inverseReducedTemperature)) /
                   (IdealFirstPressureDerivative(reducedPressure) +
                    ResidualFirstPressureDerivative(reducedPressure,
                                                    inverseReducedTemperature))
                   .Power(2);
        }

        /// <summary>
        /// Calculates Mass Enthalpy given Temperature and Pressure
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Mass Enthalpy in J/kg</returns>
        public static double GetMassEnthalpy(double pressure, double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;

            // h = R·T·tau·gamma_tau; since T·tau equals 540 K, temperature reaches the result only
            // through the tau derivatives.
            return CommonParameters.GasConstant * temperature *
                   inverseReducedTemperature *
                   (IdealFirstInverseTemperatureDerivative(
                        inverseReducedTemperature) +
                    ResidualFirstInverseTemperatureDerivative(
                        reducedPressure, inverseReducedTemperature));
        }

        /// <summary>
        /// Calculates Mass Entropy given temperature and pressure
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Entropy in J/kg.K</returns>
        public static double GetMassEntropy(double pressure, double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;
            // Entropy is the only property here that needs gamma itself, from s = R·(tau·gamma_tau
            // − gamma).
            var gibbs = IdealGibbs(reducedPressure, inverseReducedTemperature) +
                        ResidualGibbs(reducedPressure, inverseReducedTemperature);
            var dgdT = inverseReducedTemperature * (
                           IdealFirstInverseTemperatureDerivative(
                               inverseReducedTemperature) +
                           ResidualFirstInverseTemperatureDerivative(
                               reducedPressure, inverseReducedTemperature));
            return CommonParameters.GasConstant * (dgdT - gibbs);
        }

        /// <summary>
        /// Calculates Mass Internal Energy
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Internal Energy in J/kg</returns>
        public static double GetMassInternalEnergy(double pressure,
                                                   double temperature)
        {
            var reducedPressure = pressure / _pressureReference;

            var inverseReducedTemperature = _temperatureReference / temperature;

            // pi·gamma_pi equals p·v/(R·T), since v = R·T·gamma_pi/p_ref; subtracting it from
            // tau·gamma_tau turns the enthalpy expression into u = h − p·v.
            var dp = reducedPressure * (
                         IdealFirstPressureDerivative(reducedPressure) +
                         ResidualFirstPressureDerivative(reducedPressure,
                                                         inverseReducedTemperature));

            var dt = inverseReducedTemperature * (
                         IdealFirstInverseTemperatureDerivative(
                             inverseReducedTemperature) +
                         ResidualFirstInverseTemperatureDerivative(
                             reducedPressure, inverseReducedTemperature));

            return CommonParameters.GasConstant * temperature * (dt - dp);
        }

        /// <summary>
        /// Calculates Mass Isobaric Heat Capacity (cp)
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Mass Isobaric Heat Capacity (cp) in J/kg.K</returns>
        public static double GetMassIsobaricHeatCapacity(double pressure,
                                                         double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;

            var cp = -inverseReducedTemperature * inverseReducedTemperature * (
                         IdealSecondInverseTemperatureDerivative(
                             inverseReducedTemperature) +
                         ResidualSecondInverseTemperatureDerivative(
                             reducedPressure, inverseReducedTemperature));

            return CommonParameters.GasConstant * cp;
        }

        /// <summary>
        /// Calculates Mass Isochoric Heat Capacity (cv)
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Mass Isochoric Heat Capacity (cv) in J/kg.K</returns>
        public static double GetMassIsochoricHeatCapacity(double pressure,
                                                          double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;


            // The squared term (1 + pi·gamma^r_pi − tau·pi·gamma^r_pitau)² is formed first and
            // then divided by (1 − pi²·gamma^r_pipi); subtracting this from cp/R gives cv/R.
            var cv = (1.0 + reducedPressure * (
                          ResidualFirstPressureDerivative(reducedPressure,
                                                          inverseReducedTemperature) -
                          inverseReducedTemperature *
                          ResidualFirstDerivative(reducedPressure,
                                                  inverseReducedTemperature))).
                Power(2);

            cv /= 1.0 - reducedPressure * reducedPressure *
                  ResidualSecondPressureDerivative(reducedPressure,
                                                   inverseReducedTemperature);

            // Same cp/R expression as in GetMassIsobaricHeatCapacity, recomputed here rather than
            // called, so the two must be edited together.
            var cp = -inverseReducedTemperature * inverseReducedTemperature * (
                         IdealSecondInverseTemperatureDerivative(
                             inverseReducedTemperature) +
                         ResidualSecondInverseTemperatureDerivative(
                             reducedPressure, inverseReducedTemperature));

            return CommonParameters.GasConstant * (cp - cv);
        }

        /// <summary>
        /// Calculates Specific Volume (Volume per Mass) (Density is the Reciprocal)
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Specific Volume (Volume per Unit Mass) (Density is the Reciprocal) in m3/kg</returns>
        public static double GetSpecificVolume(double pressure,
                                               double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;

            // gamma_pi with the ideal part 1/pi; with all residual terms zero, v =
            // R·T·(1/pi)/p_ref reduces to R·T/p, the ideal-gas law.
            var dp = IdealFirstPressureDerivative(reducedPressure) +
                     ResidualFirstPressureDerivative(reducedPressure,
                                                     inverseReducedTemperature);

            var v = CommonParameters.GasConstant * temperature * dp;
            // Dividing by p_ref turns the reduced derivative into per-pascal units, giving m³/kg.
            v /= _pressureReference;
            return v;
        }

        /// <summary>
        /// Calculates Speed of Sound
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Speed of Sound in m/s</returns>
        public static double GetSpeedOfSound(double pressure,
                                             double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;

            // Only the residual pi-derivative is needed because pi times the ideal derivative 1/pi
            // is 1, which appears as the leading 1 in a and c.
            var dp = ResidualFirstPressureDerivative(reducedPressure,
                                                     inverseReducedTemperature);

            // a is (1 + pi·gamma^r_pi)² written out.
            var a = (1.0 + 2.0 * reducedPressure * dp +
                     reducedPressure * reducedPressure * dp * dp);

            var b = 1.0 - reducedPressure * reducedPressure *
                    ResidualSecondPressureDerivative(reducedPressure,
                                                     inverseReducedTemperature);

            var c = (1 + reducedPressure * dp -
                     inverseReducedTemperature * reducedPressure *
                     ResidualFirstDerivative(reducedPressure,
                                             inverseReducedTemperature)).
                Power(2);

            // d = tau²·gamma_tautau equals −cp/R, negative when cp is positive, so c/d is
            // subtracted from b; Math.Sqrt returns NaN if R·T·a/(b + c/d) comes out negative.
            var d = inverseReducedTemperature * inverseReducedTemperature * (
                        IdealSecondInverseTemperatureDerivative(
                            inverseReducedTemperature) +
                        ResidualSecondInverseTemperatureDerivative(
                            reducedPressure, inverseReducedTemperature));

            return Math.Sqrt(
                CommonParameters.GasConstant * temperature * (a / (b + c / d)));
        }

        /// <summary>
        /// <para>Calculates Temperature given Pressure and Mass Enthalpy</para>
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="massEnthalpy">Mass Enthalpy in J/kg</param>
        /// <returns>Returns Temperature in Kelvin</returns>
        public static double GetTemperaturePMassH(double pressure,
                                                  double massEnthalpy)
        {
            // The backward equations use their own scaling: pi in MPa, the same 1 MPa as above,
            // and eta = h / 2000 kJ/kg, so 3e6 Pa and 3.0e6 J/kg give pi = 3 and eta = 1.5.
            var reducedPressure = pressure * 1e-6;
            var reducedMassEnthalpy = massEnthalpy / 2e6;

            // Below 4 MPa the state is treated as subregion 2a whatever the enthalpy; the 2b/2c
            // boundary is checked only from 4 MPa up.
            if (reducedPressure < 4.0)
            {
                var T = 0.0;

                for (var i = 0; i < 34; i++)
                {
                    var x = Subregion2aPMassHCoeffs[i];

                    // Temperature in kelvin as n·pi^I·(eta − 2.1)^J over 34 rows, a count that
                    // must match Subregion2aPMassHCoeffs.
                    T += x.n * reducedPressure.Power(x.I) *
                         (reducedMassEnthalpy - 2.1).Power(x.J);
                }

                return T;
            }
            // The boundary takes enthalpy in kJ/kg, hence the factor 0.001, and returns MPa to
            // compare with pi; at 3.5e6 J/kg a 50 MPa state goes to 2b and a 100 MPa state to 2c.
            var B2bcPressure = GetB2bcPressure(massEnthalpy * .001);

            // A pressure exactly on the boundary falls through to 2c.
            if (reducedPressure < B2bcPressure) //2b
            {
                var T = 0.0;

                for (var i = 0; i < 38; i++)
                {
                    var x = Subregion2bPMassHCoeffs[i];

                    // Subregion 2b shifts pi by −2 and eta by −2.6 and sums 38 rows.
                    T += x.n * (reducedPressure - 2.0).Power(x.I) *
                         (reducedMassEnthalpy - 2.6).Power(x.J);
                }

                return T;
            }

            var t2c = 0.0;

            for (var i = 0; i < 23; i++)
            {
                var x = Subregion2cPMassHCoeffs[i];

                t2c += x.n * (reducedPressure + 25.0).Power(x.I) *
                       (reducedMassEnthalpy - 1.8).Power(x.J);
            }

            return t2c;
        }

        /// <summary>
        /// <para>Calculates Temperature given Pressure and Mass Entropy</para>
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="massEntropy">Mass Entropy in J/kg.K</param>
        /// <returns>Returns Temperature in Kelvin</returns>
        public static double GetTemperaturePMassS(double pressure,
                                                  double massEntropy)
        {
            // Pressure is in MPa as before, but each entropy subregion uses its own entropy scale
            // and shift.
            var reducedPressure = pressure * 1e-6;

            if (reducedPressure < 4.0)
            {
                var t = 0.0;
                // Subregion 2a: sigma = s / 2 kJ/(kg·K), e.g. 8000 J/(kg·K) gives sigma = 4 and
                // sigma − 2 = 2.
                var reducedMassEntropy = massEntropy / 2000.0;

                foreach (var x in Subregion2aPMassSCoeffs)
                {
                    t += x.n * Math.Pow(reducedPressure, x.I) *
                         Math.Pow(reducedMassEntropy - 2.0, x.J);
                }

                return t;
            }

            // From 4 MPa up, the 2b/2c split is a fixed entropy of 5850 J/(kg·K) instead of a
            // pressure boundary, and exactly 5850 goes to 2b.
            if (massEntropy >= 5850)
            {
                var t = 0.0;
                // sigma = s / 0.7853 kJ/(kg·K) with terms in (10 − sigma); s = 6000 gives sigma ≈
                // 7.640 and 10 − sigma ≈ 2.360.
                var reducedMassEntropy = massEntropy / 785.3;

                foreach (var x in Subregion2bPMassSCoeffs)
                {
                    t += x.n * reducedPressure.Power(x.I) *
                         (10.0 - reducedMassEntropy).Power(x.J);
                }

                return t;
            }

            var tt = 0.0;
            // Subregion 2c: sigma = s / 2.9251 kJ/(kg·K) with terms in (2 − sigma); s = 5000 gives
            // sigma ≈ 1.709 and 2 − sigma ≈ 0.291.
            var reducedMassEntropy2 = massEntropy / 2925.1;

            foreach (var x in Subregion2cPMassSCoeffs)
            {
                tt += x.n * reducedPressure.Power(x.I) *
                      (2.0 - reducedMassEntropy2).Power(x.J);
            }

            return tt;
        }


        /// <summary>
        /// Calculates Thermal Expansion Coefficient
        /// </summary>
        /// <param name="pressure">Pressure in Pascals</param>
        /// <param name="temperature">Temperature in Kelvin</param>
        /// <returns>Returns Themral Expansion Coefficient in K^-1</returns>

        public static double GetThermalExpansionCoefficient(double pressure,
                                                            double temperature)
        {
            var reducedPressure = pressure / _pressureReference;
            var inverseReducedTemperature = _temperatureReference / temperature;

            // The ideal pi-derivative 1/pi has no tau, so it adds no mixed term and only the
            // residual mixed derivative dr is subtracted.
            var dpi = IdealFirstPressureDerivative(reducedPressure);
            var dpr = ResidualFirstPressureDerivative(reducedPressure,
                                                      inverseReducedTemperature);
            var dr = ResidualFirstDerivative(reducedPressure,
                                             inverseReducedTemperature);

            // gamma_pi - tau * gammar_pitau, combining the ideal pi-derivative with the residual
            // terms, over T * gamma_pi: the temperature derivative of volume divided by volume.
            var sum = (dpi + dpr - inverseReducedTemperature * dr);
            // With all residual terms zero this is (1/pi)/(T·(1/pi)) = 1/T, the ideal-gas
            // expansion coefficient; e.g. 500 K gives 0.002 K^-1.
            return sum / (temperature * (dpi + dpr));
        }
    }
}
