/*
 * Computes water properties in IAPWS-IF97 Region 3. Forward properties are derivatives of a
 * dimensionless Helmholtz free energy in reduced density δ = ρ/ρc and inverse reduced temperature
 * τ = Tc/T. Other functions are closed-form backward correlations in (p,h), (p,s) and (h,s).
 * Because the forward equations take density, GetDensity inverts GetPressure: it brackets the
 * answer from the static _densities table, which the static constructor loads once before any
 * member runs, and then refines the bracket with regula falsi. If the table cannot be loaded, type
 * initialization throws and the class cannot be used.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.Serialization.Formatters.Binary;
using FluidPropertiesCore;
using SQLite;

namespace IAPWS_IF97
{
    /// <summary>
    /// Calculates the Region 3 properties based on the "Revised Supplementary Release on Backward Equations for the Functions T(p,h), v(p,h) and T(p,s), v(p,s) for Region 3" and the "Revised Surpplementary Release on Backward Equations p (h,s) for Region 3, Equations as Functions of h and s"
    /// </summary>
    public static class Region3
    {
        #region Constants

        /// <summary>
        /// Entropy in J/kg-K that splits subregions a and b for the entropy-based backward
        /// equations and for GetPressureHMassS.
        /// </summary>
        private const double _abBoundaryEntropy = 4412.02148223476;
        /// <summary>
        /// Saturated liquid and vapour enthalpy and entropy at 623 K; GetP3SatHMass and
        /// GetP3SatSMass reject any input outside the liquid-to-vapour range these bound.
        /// </summary>
        private const double _liquidEnthalpyAt623 = 1.670858218e6;
        private const double _liquidEntropyAt623 = 3778.28134;
        private const double _vapourEnthalpyAt623 = 2.563592004e6;
        private const double _vapourEntropyAt623 = 5210.887825;

        #endregion Constants

        #region Static Fields

        /// <summary>
        /// Lookup table of density keyed first by temperature and then by pressure. Both levels are
        /// SortedLists, so keys stay in ascending order and the neighbours of a value can be found
        /// by index.
        /// </summary>
        private static SortedList<double, SortedList<double, double>> _densities;
        #endregion Static Fields

        #region Constructors

        /// <summary>
        /// Loads the density table from Region3PVRhoData.bin beside the executing assembly. It
        /// throws a plain Exception if the file is absent or cannot be read.
        /// </summary>
        static Region3()
        {
            _densities = new SortedList<double, SortedList<double, double>>();
            // CodeBase is a file URI, so the path is taken from the URI and unescaped before the
            // directory is extracted; otherwise escaped characters such as %20 would stay in the
            // path.
            UriBuilder uriBuilder = new UriBuilder(System.Reflection.Assembly.GetExecutingAssembly().CodeBase);
            string assemblyPath = Path.GetDirectoryName(Uri.UnescapeDataString(uriBuilder.Path));

            string densityDBPath = Path.Combine(assemblyPath, "Region3PVRhoData.bin");

            // Path.Combine returns a non-empty string here, so in practice only File.Exists
            // decides which branch runs.
            if (!string.IsNullOrWhiteSpace(densityDBPath) && File.Exists(densityDBPath))
            {
                try
                {
                    BinaryFormatter formatter = new BinaryFormatter();
                    using (Stream input = File.Open(densityDBPath, FileMode.Open, FileAccess.Read, FileShare.Read))
                    {
                        // The file must hold the same nested SortedList type that
                        // ConvertSQLiteToBinary serializes; the cast fails on any other layout.
                        _densities = (SortedList<double, SortedList<double, double>>)formatter.Deserialize(input);
                    }
                }
                catch (SystemException ex)
                {
                    // Only SystemException subclasses (I/O, serialization, cast) are caught. They
                    // are rethrown with the original message appended and the original exception
                    // is not attached.
                    throw new Exception("Region3 density table missing! : " + ex.Message);
                }
            }
            else
            {
                throw new Exception("Region3 density database file missing!");
            }
        }
        #endregion Constructors

        #region Additional Methods

        /// <summary>
        /// Rebuilds _densities from the PTDensity rows in Region3PVRhoData.sqlite beside path and
        /// serializes the table to NewRegion3PVRhoData.bin. The constructor reads only
        /// Region3PVRhoData.bin, so the output file must take that name before it is used.
        /// </summary>
        private static void ConvertSQLiteToBinary(string path)
        {
            string densityDBPath = Path.Combine(Path.GetDirectoryName(path), "Region3PVRhoData.sqlite");
            string newPath = Path.Combine(Path.GetDirectoryName(path), "NewRegion3PVRhoData.bin");
            
            using (var conn = new SQLite.SQLiteConnection(densityDBPath, true))
            {
                TableQuery<PTDensity> records = conn.Table<PTDensity>();
                if (records != null)
                {
                    // Rows are grouped by temperature and each group becomes a pressure-to-density
                    // list. ToDictionary throws if one temperature has the same pressure twice;
                    // with no rows the table is left as it was.
                    _densities = new SortedList<double, SortedList<double, double>>(records.GroupBy(o => o.Temperature).ToDictionary(g => g.Key, g => new SortedList<double, double>(g.ToDictionary(y => y.Pressure, y => y.Density))));
                }

                conn.Close();

                BinaryFormatter formatter = new BinaryFormatter();
                using (Stream output = File.Open(newPath, FileMode.Create))
                {
                    formatter.Serialize(output, _densities);
                }
            }
        }
        #endregion Additional Methods

        #region Private Methods

        /// <summary>
        /// Evaluates φ(δ,τ) = n0·ln δ + Σ ni·δ^Ii·τ^Ji over coefficient entries 1 to 39. Entry 0
        /// holds only the logarithmic term, so δ must be positive.
        /// </summary>
        private static double DimensionlessHelmholtz(double reducedDensity, double inverseReducedTemperature)
        {
            double phi = Region3Coefficients.Coefficients[0].n * Math.Log(reducedDensity);
            for (int i = 1; i < 40; i++)
            {
                var currentCoefficient = Region3Coefficients.Coefficients[i];
                phi +=
                    currentCoefficient.n *
                    reducedDensity.Power(currentCoefficient.I) *
                    inverseReducedTemperature.Power(currentCoefficient.J);
            }

            return phi;
        }

        /// <summary>
        /// Returns ∂φ/∂δ: the log term gives n0/δ and each power term gives ni·Ii·δ^(Ii−1)·τ^Ji.
        /// GetPressure, and through it the whole density search, depends on this sum.
        /// </summary>
        private static double FirstDensityDerivative(double reducedDensity, double inverseReducedTemperature)
        {
            double phi = Region3Coefficients.Coefficients[0].n / reducedDensity;
            for (int i = 1; i < 40; i++)
            {
                var currentCoefficient = Region3Coefficients.Coefficients[i];
                phi +=
                    currentCoefficient.n * currentCoefficient.I *
                    reducedDensity.Power(currentCoefficient.I - 1) *
                    inverseReducedTemperature.Power(currentCoefficient.J);
            }

            return phi;
        }

        /// <summary>
        /// Returns the mixed derivative ∂²φ/∂δ∂τ, Σ ni·Ii·Ji·δ^(Ii−1)·τ^(Ji−1). The log term has no
        /// τ dependence, so the sum starts from 0.
        /// </summary>
        private static double FirstDerivative(double reducedDensity, double inverseReducedTemperature)
        {
            double phi = 0;
            for (int i = 1; i < 40; i++)
            {
                var currentCoefficient = Region3Coefficients.Coefficients[i];
                phi +=
                    currentCoefficient.n * currentCoefficient.I * currentCoefficient.J *
                    reducedDensity.Power(currentCoefficient.I - 1) *
                    inverseReducedTemperature.Power(currentCoefficient.J - 1);
            }

            return phi;
        }

        /// <summary>
        /// Returns ∂φ/∂τ, Σ ni·Ji·δ^Ii·τ^(Ji−1). The log term does not contribute.
        /// </summary>
        private static double FirstInverseTemperatureDerivative(double reducedDensity, double inverseReducedTemperature)
        {
            double phi = 0;
            for (int i = 1; i < 40; i++)
            {
                var currentCoefficient = Region3Coefficients.Coefficients[i];
                phi +=
                    currentCoefficient.n * currentCoefficient.J *
                    reducedDensity.Power(currentCoefficient.I) *
                    inverseReducedTemperature.Power(currentCoefficient.J - 1);
            }

            return phi;
        }

        /// <summary>
        /// Cubic in pressure in MPa that gives the enthalpy separating subregions 3a and 3b. The
        /// sum is multiplied by 1000, so the caller compares it with an enthalpy in J/kg; for 25
        /// MPa the argument is 25, not 25e6.
        /// </summary>
        private static double GetH3abBoundary(double reducedPressure)
        {
            return 1000 * (Region3Coefficients.H3ab[0] +
                           Region3Coefficients.H3ab[1] * reducedPressure +
                           Region3Coefficients.H3ab[2] * reducedPressure * reducedPressure +
                           Region3Coefficients.H3ab[3] * reducedPressure * reducedPressure * reducedPressure);
        }

        /// <summary>
        /// Walks density downward from upperDensity in fixed steps of 5% of the start value until
        /// the computed pressure drops below the target, then returns that density and the previous
        /// one. For example, 500 kg/m3 gives a step of 25, trying 475, 450 and so on. The returned
        /// lower end is below the target pressure; the upper end is the start value or the last
        /// density whose pressure was at or above the target.
        /// </summary>
        private static (double lower, double upper) GetLowerPressureDensity(double upperDensity, double targetPressure, double temperature)
        {
            double upper = upperDensity;
            double step = upperDensity * 0.05;
            double lower = upperDensity - step;
            double deltaP = GetPressure(lower, temperature) - targetPressure;
            while (deltaP >= 0)
            {
                upper = lower;
                lower -= step;
                deltaP = GetPressure(lower, temperature) - targetPressure;
            }

            return (lower, upper);
        }

        /// <summary>
        /// Mirror of GetLowerPressureDensity: steps upward by 5% of lowerDensity (200 gives 210,
        /// 220, …) until the pressure exceeds the target, returning the last density at or below
        /// the target and the first one above it.
        /// </summary>
        private static (double lower, double upper) GetUpperPressureDensity(double lowerDensity, double targetPressure, double temperature)
        {
            double lower = lowerDensity;
            double step = lowerDensity * 0.05;
            double upper = lowerDensity + step;
            double deltaP = GetPressure(upper, temperature) - targetPressure;
            while (deltaP <= 0)
            {
                lower = upper;
                upper += step;
                deltaP = GetPressure(upper, temperature) - targetPressure;
            }

            return (lower, upper);
        }

        /// <summary>
        /// Returns ∂²φ/∂δ²: the log term gives −n0/δ² and each power term gives
        /// ni·Ii·(Ii−1)·δ^(Ii−2)·τ^Ji.
        /// </summary>
        private static double SecondDensityDerivative(double reducedDensity, double inverseReducedTemperature)
        {
            double phi = -Region3Coefficients.Coefficients[0].n / (reducedDensity * reducedDensity);
            for (int i = 1; i < 40; i++)
            {
                var currentCoefficient = Region3Coefficients.Coefficients[i];
                phi +=
                    currentCoefficient.n * currentCoefficient.I * (currentCoefficient.I - 1) *
                    reducedDensity.Power(currentCoefficient.I - 2) *
                    inverseReducedTemperature.Power(currentCoefficient.J);
            }

            return phi;
        }

        /// <summary>
        /// Returns ∂²φ/∂τ², Σ ni·Ji·(Ji−1)·δ^Ii·τ^(Ji−2). GetMassIsochoricHeatCapacity,
        /// GetMassIsobaricHeatCapacity and GetSpeedOfSound all depend on it.
        /// </summary>
        private static double SecondInverseTemperatureDerivative(double reducedDensity, double inverseReducedTemperature)
        {
            double phi = 0;
            for (int i = 1; i < 40; i++)
            {
                var currentCoefficient = Region3Coefficients.Coefficients[i];
                phi +=
                    currentCoefficient.n * currentCoefficient.J * (currentCoefficient.J - 1) *
                    reducedDensity.Power(currentCoefficient.I) *
                    inverseReducedTemperature.Power(currentCoefficient.J - 2);
            }

            return phi;
        }

        #endregion Private Methods

        #region Backward Eqn. Methods

        /// <summary>
        /// Same search as the overload below, with the shared default pressure tolerance in Pa.
        /// </summary>
        internal static double GetDensity(double pressure, double temperature)
        {
            return GetDensity(pressure, temperature, CommonParameters.DefaultPressureTolerance);
        }

        /// <summary>
        /// Finds the density at which GetPressure matches pressure at this temperature. It first
        /// takes a bracket from the table, then moves or widens it with the step searches, and
        /// finally refines it by regula falsi. The result is NaN if the iteration limit is passed.
        /// </summary>
        internal static double GetDensity(double pressure, double temperature, double pressureTolerance)
        {
            // upperIndex is the first tabulated temperature at or above the input and lowerIndex
            // is the one below it. The upper density guess comes from the lower-temperature list
            // and the lower guess from the higher-temperature list.
            int upperIndex = _densities.Keys.FindFirstIndexGreaterThanOrEqualTo(temperature).Index;
            int lowerIndex = upperIndex - 1;
            double upperDensity = _densities.Values[lowerIndex].FindFirstItemGreaterThanOrEqualTo(pressure);
            double lowerDensity = _densities.Values[upperIndex].FindFirstItemLowerThanOrEqualTo(pressure);
            // The code treats a zero from the lookup as "no tabulated pressure at or below the
            // target" on the higher-temperature list.
            if (lowerDensity == 0)
            {
                // ElementAt(0) is the entry with the smallest pressure key. If its pressure at
                // this temperature is still below the target it becomes the lower end; otherwise
                // it becomes the upper end and the bracket is found by stepping down.
                double possibleDensity = _densities.Values[upperIndex].ElementAt(0).Value;
                double possibleP = GetPressure(possibleDensity, temperature);
                if (possibleP - pressure < 0) //not possible, so most dense possible
                {
                    lowerDensity = possibleDensity;
                }
                else //is possible
                {
                    upperDensity = possibleDensity;
                    var densities = GetLowerPressureDensity(upperDensity, pressure, temperature);
                    lowerDensity = densities.lower;
                    upperDensity = densities.upper;
                }
            }

            // Below the critical point, a bracket whose ends differ by more than 20% may span both
            // liquid and vapour densities. Above the saturation pressure the search walks down
            // from the dense end; otherwise it walks up from the light end, so that both ends stay
            // on one side of saturation.
            if (temperature < CommonParameters.CriticalTemperature && pressure < CommonParameters.CriticalPressure && upperDensity / lowerDensity > 1.2)
            {
                if (pressure > Region4.CalculateSaturationPressure(temperature))
                {
                    var densities = GetLowerPressureDensity(upperDensity, pressure, temperature);
                    lowerDensity = densities.lower;
                    upperDensity = densities.upper;
                }
                else
                {
                    var densities = GetUpperPressureDensity(lowerDensity, pressure, temperature);
                    lowerDensity = densities.lower;
                    upperDensity = densities.upper;
                }
            }

            // Residuals are computed after the bracket is final, because regula falsi needs
            // opposite signs at the two ends.
            double lowerDeltaP = GetPressure(lowerDensity, temperature) - pressure;
            double upperDeltaP = GetPressure(upperDensity, temperature) - pressure;

            // The regula falsi loop below expects lowerDensity to have negative pressure error and
            // upperDensity positive, so the ends are swapped when they are reversed.
            if (lowerDeltaP > 0)
            {
                double temp1 = upperDensity;
                double temp2 = upperDeltaP;
                upperDensity = lowerDensity;
                upperDeltaP = lowerDeltaP;
                lowerDensity = temp1;
                lowerDeltaP = temp2;
            }

            // Safety limit on the number of iterations; reaching it sets notFail to false, which
            // makes the method return NaN.
            int maxIteration = 100000;
            int iterationCounter = 0;
            bool notFail = true;

            double densityNext = double.NaN;
            // The value 2 only forces the first pass, provided pressureTolerance is below 2 Pa.
            double newDeltaP = 2;
            while (Math.Abs(newDeltaP) > pressureTolerance)
            {
                // Root of the straight line through the two bracket points. For example, (400,
                // −2e5) and (500, 3e5) give (400·3e5 − 500·(−2e5)) / 5e5 = 440.
                densityNext = (lowerDensity * upperDeltaP - upperDensity * lowerDeltaP) / (upperDeltaP - lowerDeltaP);
                newDeltaP = GetPressure(densityNext, temperature) - pressure;
                // The end whose residual has the same sign as the new point is replaced, so the
                // root stays bracketed. A residual of exactly zero replaces the upper end.
                if (newDeltaP < 0)
                {
                    lowerDensity = densityNext;
                    lowerDeltaP = newDeltaP;
                }
                else
                {
                    upperDensity = densityNext;
                    upperDeltaP = newDeltaP;
                }

                iterationCounter++;
                if (iterationCounter > maxIteration)
                {
                    notFail = false;
                    break;
                }
            }

            if (notFail)
            {
                return densityNext;
            }
            else
            {
                return double.NaN;
            }
        }

        /// <summary>
        /// Returns (∂ρ/∂p) at constant T as 1/(RT·(2δφδ + δ²φδδ)), the reciprocal of the derivative
        /// of GetPressure with respect to density.
        /// </summary>
        internal static double GetdRhodP(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;

            double part1 = rho * FirstDensityDerivative(rho, tStar);
            double part2 = rho * rho * SecondDensityDerivative(rho, tStar);

            return 1 / (CommonParameters.GasConstant * temperature * (2 * part1 + part2));
        }

        /// <summary>
        /// h = RT·(τφτ + δφδ).
        /// </summary>
        internal static double GetMassEnthalpy(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;

            double part1 = tStar * FirstInverseTemperatureDerivative(rho, tStar);
            double part2 = rho * FirstDensityDerivative(rho, tStar);

            return CommonParameters.GasConstant * temperature * (part1 + part2);
        }

        /// <summary>
        /// s = R·(τφτ − φ). This is the only property that uses the undifferentiated φ, which
        /// includes the ln δ term.
        /// </summary>
        internal static double GetMassEntropy(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;

            double part1 = tStar * FirstInverseTemperatureDerivative(rho, tStar);
            double part2 = DimensionlessHelmholtz(rho, tStar);

            return CommonParameters.GasConstant * (part1 - part2);
        }

        /// <summary>
        /// u = RT·τ·φτ; since τ = Tc/T, this reduces to R·Tc·φτ, so T is used only inside τ.
        /// </summary>
        internal static double GetMassInternalEnergy(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;
            return (CommonParameters.GasConstant * CommonParameters.CriticalTemperature) * FirstInverseTemperatureDerivative(rho, tStar);
        }

        /// <summary>
        /// cp = R·(−τ²φττ + (δφδ − δτφδτ)² / (2δφδ + δ²φδδ)). The denominator is the same
        /// combination that appears in GetdRhodP.
        /// </summary>
        internal static double GetMassIsobaricHeatCapacity(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;

            double part1 = -(tStar * tStar) * SecondInverseTemperatureDerivative(rho, tStar);

            double temp1 = (rho * FirstDensityDerivative(rho, tStar) - (rho * tStar * FirstDerivative(rho, tStar)));
            double part2 = temp1 * temp1;

            double part3 = 2 * rho * FirstDensityDerivative(rho, tStar) + rho * rho * SecondDensityDerivative(rho, tStar);

            return CommonParameters.GasConstant * (part1 + part2 / part3);
        }

        /// <summary>
        /// cv = −R·τ²·φττ.
        /// </summary>
        internal static double GetMassIsochoricHeatCapacity(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;

            return -CommonParameters.GasConstant * (tStar * tStar) * SecondInverseTemperatureDerivative(rho, tStar);
        }

        /// <summary>
        /// Backward v(p,h). The subregion is chosen by comparing h with the 3ab boundary enthalpy
        /// at this pressure. Each branch reduces p and h, shifts them by fixed offsets, sums
        /// n·π^I·η^J over its coefficient table and scales the sum back to m3/kg.
        /// </summary>
        internal static double GetSpecificVolumePMassH(double pressure, double massEnthalpy)
        {
            // GetH3abBoundary expects pressure in MPa, hence the factor 1e-6.
            double enthalpyBoundary = GetH3abBoundary(pressure * 1e-6);
            if (massEnthalpy < enthalpyBoundary)//subregion a
            {
                double pPrime = pressure / 100e6;
                double hPrime = massEnthalpy / 2.1e6;
                double vPrime = 0;
                for (int i = 0; i < 32; i++)
                {
                    var currentCoefficient = Region3Coefficients.AEnthalpySpecificVolume[i];
                    vPrime +=
                        currentCoefficient.n *
                        (pPrime + 0.128).Power(currentCoefficient.I) *
                        (hPrime - 0.727).Power(currentCoefficient.J);
                }

                // The sum is dimensionless; this factor gives specific volume for subregion a, and
                // subregion b uses its own factor.
                double v = vPrime * 0.0028;

                return v;
            }
            //Subregion b
            double pPrimeB = pressure / 100e6;
            // Subregion b reduces h and scales v with different values from subregion a, so the
            // two branches must not share constants.
            double hPrimeB = massEnthalpy / 2.8e6;
            double vPrimeB = 0;
            for (int i = 0; i < 30; i++)
            {
                var currentCoefficient = Region3Coefficients.BEnthalpySpecificVolume[i];
                vPrimeB +=
                    currentCoefficient.n *
                    (pPrimeB + 0.0661).Power(currentCoefficient.I) *
                    (hPrimeB - 0.72).Power(currentCoefficient.J);
            }

            double vb = vPrimeB * 0.0088;
            return vb;
        }

        /// <summary>
        /// Backward v(p,s) with the same structure as v(p,h). The split is the fixed entropy
        /// _abBoundaryEntropy rather than a pressure-dependent boundary, and an entropy exactly at
        /// the boundary goes to subregion b.
        /// </summary>
        internal static double GetSpecificVolumePMassS(double pressure, double massEntropy)
        {
            if (massEntropy < _abBoundaryEntropy)//subregion a
            {
                double pPrime = pressure / 100e6;
                double sPrime = massEntropy / 4400;
                double vPrime = 0;
                for (int i = 0; i < 28; i++)
                {
                    var currentCoefficient = Region3Coefficients.AEntropySpecificVolume[i];
                    vPrime +=
                        currentCoefficient.n *
                        (pPrime + 0.187).Power(currentCoefficient.I) *
                        (sPrime - 0.755).Power(currentCoefficient.J);
                }

                double v = vPrime * 0.0028;

                return v;
            }
            //Subregion b
            double pPrimeB = pressure / 100e6;
            double sPrimeB = massEntropy / 5300;
            double vPrimeB = 0;
            for (int i = 0; i < 31; i++)
            {
                var currentCoefficient = Region3Coefficients.BEntropySpecificVolume[i];
                vPrimeB +=
                    currentCoefficient.n *
                    (pPrimeB + 0.298).Power(currentCoefficient.I) *
                    (sPrimeB - 0.816).Power(currentCoefficient.J);
            }

            double vb = vPrimeB * 0.0088;
            return vb;
        }

        /// <summary>
        /// w = sqrt(RT·(2δφδ + δ²φδδ − (δφδ − δτφδτ)²/(τ²φττ))). A negative argument under the root
        /// gives NaN.
        /// </summary>
        internal static double GetSpeedOfSound(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;

            double part1 = 2 * rho * FirstDensityDerivative(rho, tStar);
            double part2 = rho * rho * SecondDensityDerivative(rho, tStar);

            double temp = (rho * FirstDensityDerivative(rho, tStar) - rho * tStar * FirstDerivative(rho, tStar));
            double part3 = temp * temp;
            double part4 = tStar * tStar * SecondInverseTemperatureDerivative(rho, tStar);
            return Math.Sqrt(CommonParameters.GasConstant * temperature * (part1 + part2 - (part3 / part4)));
        }

        /// <summary>
        /// Backward T(p,h): the same subregion test as GetSpecificVolumePMassH, with separate
        /// coefficient tables, offsets and a temperature scale per subregion.
        /// </summary>
        internal static double GetTemperaturePMassH(double pressure, double massEnthalpy)
        {
            double enthalpyBoundary = GetH3abBoundary(pressure * 1e-6);
            double temperature;
            if (massEnthalpy < enthalpyBoundary)//subregion a
            {
                double pPrime = pressure / 100e6;
                double hPrime = massEnthalpy / 2.3e6;
                double thetaPrime = 0;
                for (int i = 0; i < 31; i++)
                {
                    var currentCoefficient = Region3Coefficients.AEnthalpyTemperature[i];
                    thetaPrime +=
                        currentCoefficient.n *
                        (pPrime + 0.24).Power(currentCoefficient.I) *
                        (hPrime - 0.615).Power(currentCoefficient.J);
                }

                double theta = thetaPrime * 760;

                temperature = theta;
            }
            else//subregion b
            {
                double pPrime = pressure / 100e6;
                double hPrime = massEnthalpy / 2.8e6;
                double thetaPrime = 0;
                for (int i = 0; i < 33; i++)
                {
                    var currentCoefficient = Region3Coefficients.BEnthalpyTemperature[i];
                    thetaPrime +=
                        currentCoefficient.n *
                        (pPrime + 0.298).Power(currentCoefficient.I) *
                        (hPrime - 0.72).Power(currentCoefficient.J);
                }

                double theta = thetaPrime * 860;

                temperature = theta;
            }

            return temperature;
        }

        /// <summary>
        /// Backward T(p,s): the subregion is split at _abBoundaryEntropy, and an entropy equal to
        /// the boundary goes to subregion b.
        /// </summary>
        internal static double GetTemperaturePMassS(double pressure, double massEntropy)
        {
            if (massEntropy < _abBoundaryEntropy)//subregion a
            {
                double pPrime = pressure / 100e6;
                double sPrime = massEntropy / 4400;
                double thetaPrime = 0;
                for (int i = 0; i < 33; i++)
                {
                    var currentCoefficient = Region3Coefficients.AEntropyTemperature[i];
                    thetaPrime +=
                        currentCoefficient.n *
                        (pPrime + 0.24).Power(currentCoefficient.I) *
                        (sPrime - 0.703).Power(currentCoefficient.J);
                }

                double theta = thetaPrime * 760;

                return theta;
            }

            //Subregion b
            double pPrimeB = pressure / 100e6;
            double sPrimeB = massEntropy / 5300;
            double thetaPrimeB = 0;
            for (int i = 0; i < 28; i++)
            {
                var currentCoefficient = Region3Coefficients.BEntropyTemperature[i];
                thetaPrimeB +=
                    currentCoefficient.n *
                    (pPrimeB + 0.76).Power(currentCoefficient.I) *
                    (sPrimeB - 0.818).Power(currentCoefficient.J);
            }
            double thetaB = thetaPrimeB * 860;

            return thetaB;
        }

        /// <summary>
        /// αv = (φδ − τφδτ) / (T·(2φδ + δφδδ)), the volume expansion coefficient per kelvin.
        /// </summary>
        internal static double GetThermalExpansionCoefficient(double density, double temperature)
        {
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;

            double part1 = FirstDensityDerivative(rho, tStar);
            double part2 = tStar * FirstDerivative(rho, tStar);

            return (part1 - part2) / (temperature * (2 * part1 + rho * SecondDensityDerivative(rho, tStar)));
        }

        #endregion Backward Eqn. Methods

        #region Forward Eqn. Methods

        /// <summary>
        /// Pressures the m3 sat h.
        /// </summary>
        /// <param name="massEnthalpy">Enthalpy of the mass.</param>
        /// <returns>System.Double.</returns>
        /// <exception cref="System.Exception"></exception>
        public static double GetP3SatHMass(double massEnthalpy)
        {
            // Both bounds are inclusive, so the saturated liquid and vapour enthalpies at 623 K
            // are accepted.
            if (massEnthalpy < _liquidEnthalpyAt623 || massEnthalpy > _vapourEnthalpyAt623)
            {
                throw new Exception($"P3SatHMass is only valid between {_liquidEnthalpyAt623} and {_vapourEnthalpyAt623} J/kg. {massEnthalpy} is outside this range.");
            }
            double tildeHPrimeM3 = massEnthalpy / 2.6e6;
            double tildePPrimeM3 = 0;
            for (int i = 0; i < 14; i++)
            {
                var currentCoefficient = Region3Coefficients.P3aSatHMass[i];
                tildePPrimeM3 += currentCoefficient.n * (tildeHPrimeM3 - 1.02).Power(currentCoefficient.I) * (tildeHPrimeM3 - 0.608).Power(currentCoefficient.J);
            }

            // The sum is reduced pressure; multiplying by 22e6 gives Pa.
            double directPressureM3 = tildePPrimeM3 * 22e6;
            return directPressureM3;
        }

        /// <summary>
        /// Pressures the m3 sat s.
        /// </summary>
        /// <param name="massEntropy">The mass entropy.</param>
        /// <returns>System.Double.</returns>
        /// <exception cref="System.Exception"></exception>
        public static double GetP3SatSMass(double massEntropy)
        {
            // Same inclusive range check as GetP3SatHMass, but with the entropy bounds in J/kg-K.
            if (massEntropy < _liquidEntropyAt623 || massEntropy > _vapourEntropyAt623)
            {
                throw new Exception($"P3SatSMass is only valid between {_liquidEntropyAt623} and {_vapourEntropyAt623} J/kgK. {massEntropy} is outside this range.");
            }

            double tildeSPrimeM3 = massEntropy / 5.2e3;
            double tildePPrimeM3 = 0;
            for (int i = 0; i < 10; i++)
            {
                var currentCoefficient = Region3Coefficients.P3aSatSMass[i];
                tildePPrimeM3 += currentCoefficient.n * (tildeSPrimeM3 - 1.03).Power(currentCoefficient.I) *
                                 (tildeSPrimeM3 - 0.699).Power(currentCoefficient.J);
            }

            double directPressureM3 = tildePPrimeM3 * 22e6;
            return directPressureM3;
        }

        /// <summary>
        /// Gets the pressure region3.
        /// </summary>
        /// <param name="density">The density.</param>
        /// <param name="temperature">The temperature.</param>
        /// <returns>System.Double.</returns>
        public static double GetPressure(double density, double temperature)
        {
            // p = ρRT·δ·φδ. GetDensity inverts this at fixed temperature, so any change here also
            // changes the density search.
            double rho = density / CommonParameters.CriticalDensity;
            double tStar = CommonParameters.CriticalTemperature / temperature;
            return density * CommonParameters.GasConstant * temperature * rho * FirstDensityDerivative(rho, tStar);
        }

        public static double GetPressureHMassS(double massEnthalpy, double massEntropy)
        {
            // Here a value equal to _abBoundaryEntropy goes to subregion a, while the (p,s)
            // functions send it to subregion b.
            if (massEntropy <= _abBoundaryEntropy)
            {
                var tildeHPrimeM3 = massEnthalpy / 2.3e6;
                var tildeSPrimeM3 = massEntropy / 4.4e3;
                double tildePPrimeM3 = 0;
                for (int i = 0; i < 33; i++)
                {
                    var currentCoefficient = Region3Coefficients.AEnthalpyEntropyPressure[i];
                    tildePPrimeM3 += currentCoefficient.n * (tildeHPrimeM3 - 1.01).Power(currentCoefficient.I) *
                                     (tildeSPrimeM3 - 0.75).Power(currentCoefficient.J);
                }
                return tildePPrimeM3 * 99.0e6;
            }

            var tildeHPrimeM3b = massEnthalpy / 2.8e6;
            var tildeSPrimeM3b = massEntropy / 5.3e3;
            double tildePPrimeM3b = 0;
            for (int i = 0; i < 35; i++)
            {
                var currentCoefficient = Region3Coefficients.BEnthalpyEntropyPressure[i];
                tildePPrimeM3b += currentCoefficient.n *
                                  (tildeHPrimeM3b - 0.681).Power(currentCoefficient.I) *
                                  (tildeSPrimeM3b - 0.792).Power(currentCoefficient.J);
            }
            // In subregion b the sum gives the inverse of reduced pressure, so the result is the
            // scale divided by the sum rather than multiplied by it.
            return 16.6e6 / tildePPrimeM3b;
        }

        /// <summary>
        /// Two-step backward chain: p(h,s) first, then v(p,h). Any error in the pressure step
        /// carries into the volume.
        /// </summary>
        public static double GetSpecificVolumeHMassS(double massEnthalpy, double massEntropy)
        {
            double pressure = GetPressureHMassS(massEnthalpy, massEntropy);
            return GetSpecificVolumePMassH(pressure, massEnthalpy);
        }

        /// <summary>
        /// Same chain as GetSpecificVolumeHMassS, but it ends in T(p,h), so the subregion is chosen
        /// again from the computed pressure and the given enthalpy.
        /// </summary>
        public static double GetTemperatureHMassS(double massEnthalpy, double massEntropy)
        {
            double pressure = GetPressureHMassS(massEnthalpy, massEntropy);
            return GetTemperaturePMassH(pressure, massEnthalpy);
        }

        #endregion Forward Eqn. Methods
    }
}
