/*
 * Evaluates the IAPWS-IF97 region 1 Gibbs free energy series and its partial derivatives, then
 * combines them into properties of liquid water at a given pressure and temperature. Each forward
 * property method first reduces its inputs to π = p/16.53e6 and τ = 1386/T. It then calls the
 * private series sums over Region1Coefficients.Gibbs and scales the dimensionless result by
 * CommonParameters.GasConstant, and by T where the property needs it. Two backward equations give
 * temperature directly from pressure together with enthalpy or entropy, using their own
 * coefficient tables. No state is kept, so every property sums its series again on each call.
 */
using System;
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    /// <summary>
    /// Gibbs terms are read as n·(7.1−π)^I·(τ−1.222)^J. PMassHCoeffs and PMassSCoeffs each have
    /// exactly 20 rows, which matches the fixed loop bounds in GetTemperaturePMassH and
    /// GetTemperaturePMassS, so adding or removing a row means changing those bounds too.
    /// </summary>
    static class Region1Coefficients
    {
        public static RegionCoefficient[] Gibbs = new RegionCoefficient[]{
                new RegionCoefficient(0, -2, 0.146329712131670e0),
                new RegionCoefficient(0, -1, -0.845481871691140e0),
                new RegionCoefficient(0, 0, -0.375636036720400e1),
                new RegionCoefficient(0, 1, 0.338551691683850e1),
                new RegionCoefficient(0, 2, -0.957919633878720e0),
                new RegionCoefficient(0, 3, 0.157720385132280e0),
                new RegionCoefficient(0, 4, -0.166164171995010e-1),
                new RegionCoefficient(0, 5, 0.812146299835680e-3),
                new RegionCoefficient(1, -9, 0.283190801238040e-3),
                new RegionCoefficient(1, -7, -0.607063015658740e-3),
                new RegionCoefficient(1, -1, -0.189900682184190e-1),
                new RegionCoefficient(1, 0, -0.325297487705050e-1),
                new RegionCoefficient(1, 1, -0.218417171754140e-1),
                new RegionCoefficient(1, 3, -0.528383579699300e-4),
                new RegionCoefficient(2, -3, -0.471843210732670e-3),
                new RegionCoefficient(2, 0, -0.300017807930260e-3),
                new RegionCoefficient(2, 1, 0.476613939069870e-4),
                new RegionCoefficient(2, 3, -0.441418453308460e-5),
                new RegionCoefficient(2, 17, -0.726949962975940e-15),
                new RegionCoefficient(3, -4, -0.316796448450540e-4),
                new RegionCoefficient(3, 0, -0.282707979853120e-5),
                new RegionCoefficient(3, 6, -0.852051281201030e-9),
                new RegionCoefficient(4, -5, -0.224252819080000e-5),
                new RegionCoefficient(4, -2, -0.651712228956010e-6),
                new RegionCoefficient(4, 10, -0.143417299379240e-12),
                new RegionCoefficient(5, -8, -0.405169968601170e-6),
                new RegionCoefficient(8, -11, -0.127343017416410e-8),
                new RegionCoefficient(8, -6, -0.174248712306340e-9),
                new RegionCoefficient(21, -29, -0.687621312955310e-18),
                new RegionCoefficient(23, -31, 0.144783078285210e-19),
                new RegionCoefficient(29, -38, 0.263357816627950e-22),
                new RegionCoefficient(30, -39, -0.119476226400710e-22),
                new RegionCoefficient(31, -40, 0.182280945814040e-23),
                new RegionCoefficient(32, -41, -0.935370872924580e-25),
                };

        public static RegionCoefficient[] PMassHCoeffs = new RegionCoefficient[]{
                new RegionCoefficient(0, 0, -238.72489924521), 
                new RegionCoefficient(0, 1, 404.21188637945), 
                new RegionCoefficient(0, 2, 113.49746881718), 
                new RegionCoefficient(0, 6, -5.8457616048039), 
                new RegionCoefficient(0, 22, -0.0001528548241314), 
                new RegionCoefficient(0, 32, -1.0866707695377e-006), 
                new RegionCoefficient(1, 0, -13.391744872602), 
                new RegionCoefficient(1, 1, 43.211039183559), 
                new RegionCoefficient(1, 2, -54.010067170506), 
                new RegionCoefficient(1, 3, 30.535892203916), 
                new RegionCoefficient(1, 4, -6.5964749423638), 
                new RegionCoefficient(1, 10, 0.0093965400878363), 
                new RegionCoefficient(1, 32, 1.157364750534e-007), 
                new RegionCoefficient(2, 10, -2.5858641282073e-005), 
                new RegionCoefficient(2, 32, -4.0644363084799e-009), 
                new RegionCoefficient(3, 10, 6.6456186191635e-008), 
                new RegionCoefficient(3, 32, 8.0670734103027e-011), 
                new RegionCoefficient(4, 32, -9.3477771213947e-013), 
                new RegionCoefficient(5, 32, 5.8265442020601e-015), 
                new RegionCoefficient(6, 32, -1.5020185953503e-017)
                };

        public static RegionCoefficient[] PMassSCoeffs = new RegionCoefficient[]{
                new RegionCoefficient(0, 0, 174.78268058307), 
                new RegionCoefficient(0, 1, 34.806930892873), 
                new RegionCoefficient(0, 2, 6.5292584978455), 
                new RegionCoefficient(0, 3, 0.33039981775489), 
                new RegionCoefficient(0, 11, -1.9281382923196e-007), 
                new RegionCoefficient(0, 31, -2.4909197244573e-023), 
                new RegionCoefficient(1, 0, -0.26107636489332), 
                new RegionCoefficient(1, 1, 0.22592965981586), 
                new RegionCoefficient(1, 2, -0.064256463395226), 
                new RegionCoefficient(1, 3, 0.0078876289270526), 
                new RegionCoefficient(1, 12, 3.5672110607366e-010), 
                new RegionCoefficient(1, 31, 1.7332496994895e-024), 
                new RegionCoefficient(2, 0, 0.00056608900654837), 
                new RegionCoefficient(2, 1, -0.00032635483139717), 
                new RegionCoefficient(2, 2, 4.4778286690632e-005), 
                new RegionCoefficient(2, 9, -5.1322156908507e-010), 
                new RegionCoefficient(2, 31, -4.2522657042207e-026), 
                new RegionCoefficient(3, 10, 2.6400441360689e-013), 
                new RegionCoefficient(3, 32, 7.8124600459723e-029), 
                new RegionCoefficient(4, 32, -3.0732199903668e-031)
                };

    }

    static class Region1
    {
        /// <summary>
        /// Reducing pressure in Pa: an input of 3e6 Pa gives π = 3e6/16.53e6 ≈ 0.1815.
        /// </summary>
        const Double _pressureReference = 16.53e6;
        /// <summary>
        /// Reducing temperature in K, used inverted as τ = 1386/T: T = 300 K gives τ = 4.62, and T
        /// = 0 gives an infinite τ.
        /// </summary>
        const Double _temperatureReference = 1386.0;


        static Double FirstDerivative(Double reducedPressure, Double inverseReducedTemperature)
		{
			Double sum = 0;

			for (int i = 0; i < Region1Coefficients.Gibbs.Length; i++)
			{
				var factor = Region1Coefficients.Gibbs[i];
				sum += -factor.n * factor.I * factor.J
					   * (7.1 - reducedPressure).Power(factor.I - 1)
					   * (inverseReducedTemperature - 1.222).Power(factor.J - 1);
			}

			return sum;
		}

		/// <summary>
		/// Derivative γ_τ: only the τ-shifted factor is differentiated, so terms with J = 0 drop
		/// out.
		/// </summary>
		static Double FirstInverseTemperatureDerivative(Double reducedPressure, Double inverseReducedTemperature)
		{
			Double sum = 0;

			for (int i = 0; i < Region1Coefficients.Gibbs.Length; i++)
			{
				var factor = Region1Coefficients.Gibbs[i];
				sum += factor.n * factor.J * (7.1 - reducedPressure).Power(factor.I) * (inverseReducedTemperature - 1.222).Power(factor.J - 1);
			}

			return sum;
		}

		/// <summary>
		/// Derivative γ_π: the inner derivative of (7.1−π) is −1, which is why the loop subtracts
		/// each term.
		/// </summary>
		static Double FirstPressureDerivative(Double reducedPressure, Double inverseReducedTemperature)
		{
			Double sum = 0.0;

			for (int i = 0; i < Region1Coefficients.Gibbs.Length; i++)
			{
				var factor = Region1Coefficients.Gibbs[i];
				sum -= factor.n * factor.I * (7.1 - reducedPressure).Power(factor.I - 1) * (inverseReducedTemperature - 1.222).Power(factor.J);
			}

			return sum;
		}

		/// <summary>
		/// The plain series γ that the derivative methods differentiate term by term; in this class
		/// only GetMassEntropy uses it.
		/// </summary>
		static Double GetDimensionlessGibbs(Double reducedPressure, Double inverseReducedTemperature)
		{
			Double sum = 0.0;

			for (int i = 0; i < Region1Coefficients.Gibbs.Length; i++)
			{
				var factor = Region1Coefficients.Gibbs[i];
				sum += factor.n * (7.1 - reducedPressure).Power(factor.I) * (inverseReducedTemperature - 1.222).Power(factor.J);
			}

			return sum;
		}

		/// <summary>
		/// Second derivative γ_ττ: the factor J·(J−1) removes both the J = 0 and the J = 1 terms.
		/// </summary>
		static Double SecondInverseTemperatureDerivative(Double reducedPressure, Double inverseReducedTemperature)
		{
			Double sum = 0;

			for (int i = 0; i < Region1Coefficients.Gibbs.Length; i++)
			{
				var factor = Region1Coefficients.Gibbs[i];
				sum += factor.n * factor.J
					   * (factor.J - 1)
					   * (7.1 - reducedPressure).Power(factor.I)
					   * (inverseReducedTemperature - 1.222).Power(factor.J - 2);
			}

			return sum;
		}

		/// <summary>
		/// Second derivative γ_ππ: the two −1 factors from differentiating (7.1−π) twice cancel, so
		/// terms are added, and I·(I−1) removes the I = 0 and I = 1 terms.
		/// </summary>
		static Double SecondPressureDerivative(Double reducedPressure, Double inverseReducedTemperature)
		{
			Double sum = 0;

			for (int i = 0; i < Region1Coefficients.Gibbs.Length; i++)
			{
				var factor = Region1Coefficients.Gibbs[i];
				sum += factor.n * factor.I
					   * (factor.I - 1)
					   * (7.1 - reducedPressure).Power(factor.I - 2)
					   * (inverseReducedTemperature - 1.222).Power(factor.J);
			}

			return sum;
		}

        /// <summary>
        /// Derivative dρ/dp at fixed T. With v = R·T·γ_π/p*, dv/dp = R·T·γ_ππ/p*², and dρ/dp =
        /// −(dv/dp)/v². This reduces to −γ_ππ/(R·T·γ_π²), because the p* factors cancel.
        /// </summary>
        internal static Double GetdRhodP(Double pressure, Double temperature)
        {
            var piIn = pressure / _pressureReference;
            var inverseTauIn = _temperatureReference / temperature;

            var dim_gamma_pp = SecondPressureDerivative(piIn, inverseTauIn);

            var gammaP = FirstPressureDerivative(piIn, inverseTauIn);

            var dim_dpidrho = CommonParameters.GasConstant * temperature * gammaP * gammaP;

            return -dim_gamma_pp / dim_dpidrho;
        }

		/// <summary>
		/// Enthalpy h = R·T·τ·γ_τ.
		/// </summary>
		internal static Double GetMassEnthalpy(Double pressure, Double temperature)
		{
			var pIn = pressure / _pressureReference;
			var oneOverTIn = _temperatureReference / temperature;

			var tau_gammaTau = oneOverTIn * FirstInverseTemperatureDerivative(pIn, oneOverTIn);

			return CommonParameters.GasConstant * temperature * tau_gammaTau;
		}

		/// <summary>
		/// Entropy s = R·(τ·γ_τ − γ); unlike enthalpy, no factor of T is applied.
		/// </summary>
		internal static Double GetMassEntropy(Double pressure, Double temperature)
		{
			Double mass_entropy = Double.NaN;

			var pIn = pressure / _pressureReference;
			var oneOverTIn = _temperatureReference / temperature;

			var tau_gammaTau = oneOverTIn * FirstInverseTemperatureDerivative(pIn, oneOverTIn);

			mass_entropy = tau_gammaTau - GetDimensionlessGibbs(pIn, oneOverTIn);
			mass_entropy *= CommonParameters.GasConstant;

			return mass_entropy;
		}

		/// <summary>
		/// Internal energy u = R·T·(τ·γ_τ − π·γ_π), which is the enthalpy term minus the reduced
		/// p·v term.
		/// </summary>
		internal static Double GetMassInternalEnergy(Double pressure, Double temperature)
		{
			Double mass_internalEnergy = Double.NaN;

			var pIn = pressure / _pressureReference;
			var oneOverTIn = _temperatureReference / temperature;

			var tau_gammaTau = oneOverTIn * FirstInverseTemperatureDerivative(pIn, oneOverTIn);
			var p_gammaP = pIn * FirstPressureDerivative(pIn, oneOverTIn);

			mass_internalEnergy = tau_gammaTau - p_gammaP;
			mass_internalEnergy *= CommonParameters.GasConstant * temperature;

			return mass_internalEnergy;
		}

		/// <summary>
		/// Isobaric heat capacity cp = −R·τ²·γ_ττ.
		/// </summary>
		internal static Double GetMassIsobaricHeatCapacity(Double pressure, Double temperature)
		{
			Double mass_isobaricHeatCapacity = Double.NaN;

			var pIn = pressure / _pressureReference;
			var oneOverTIn = _temperatureReference / temperature;

			mass_isobaricHeatCapacity = -(oneOverTIn * oneOverTIn * SecondInverseTemperatureDerivative(pIn, oneOverTIn));
			mass_isobaricHeatCapacity *= CommonParameters.GasConstant;

			return mass_isobaricHeatCapacity;
		}

		/// <summary>
		/// Isochoric heat capacity cv = R·((γ_π − τ·γ_πτ)²/γ_ππ − τ²·γ_ττ). The square is taken in
		/// place before the division, so the order of these steps matters. A γ_ππ of zero makes the
		/// result infinite or NaN.
		/// </summary>
		internal static Double GetMassIsochoricHeatCapacity(Double pressure, Double temperature)
		{
			Double mass_isochoricHeatCapacity = Double.NaN;

			var pIn = pressure / _pressureReference;
			var oneOverTIn = _temperatureReference / temperature;

			mass_isochoricHeatCapacity = FirstPressureDerivative(pIn, oneOverTIn) - oneOverTIn * FirstDerivative(pIn, oneOverTIn);
			mass_isochoricHeatCapacity *= mass_isochoricHeatCapacity;
			mass_isochoricHeatCapacity /= SecondPressureDerivative(pIn, oneOverTIn);
			mass_isochoricHeatCapacity -= oneOverTIn * oneOverTIn * SecondInverseTemperatureDerivative(pIn, oneOverTIn);
			mass_isochoricHeatCapacity *= CommonParameters.GasConstant;

			return mass_isochoricHeatCapacity;
		}

		/// <summary>
		/// Specific volume v = R·T·γ_π/p*, which equals R·T·π·γ_π/p; Region1Properties inverts it
		/// to get density.
		/// </summary>
		internal static Double GetSpecificVolume(Double pressure, Double temperature)
		{
            Double spec_volume = Double.NaN;

            var pIn = pressure / _pressureReference;
            var oneOverTIn = _temperatureReference / temperature;

            spec_volume = (FirstPressureDerivative(pIn, oneOverTIn) / _pressureReference);
            spec_volume *= CommonParameters.GasConstant * temperature;

            return spec_volume;
		}

		/// <summary>
		/// Speed of sound from w² = R·T·γ_π² / ((γ_π − τ·γ_πτ)²/(τ²·γ_ττ) − γ_ππ). The variable
		/// speedOfSound first holds γ_π², then the ratio, and then the root. If the bracket becomes
		/// negative, Math.Sqrt returns NaN.
		/// </summary>
		internal static Double GetSpeedOfSound(double pressure, double temperature)
		{
            Double speedOfSound = Double.NaN;

            var pIn = pressure / _pressureReference;
            var oneOverTIn = _temperatureReference / temperature;

            var num = FirstPressureDerivative(pIn, oneOverTIn);
            speedOfSound = num * num;


            var denom = num - (oneOverTIn * FirstDerivative(pIn, oneOverTIn));
            denom *= denom;
            denom /= oneOverTIn * oneOverTIn * SecondInverseTemperatureDerivative(pIn, oneOverTIn);
            speedOfSound = speedOfSound / (denom - SecondPressureDerivative(pIn, oneOverTIn));

            speedOfSound = Math.Sqrt(CommonParameters.GasConstant * temperature * speedOfSound);

            return speedOfSound;
		}

		/// <summary>
		/// Temperature P=1.0e+6Pa,h=2.5*10^6[m^2/s^2]
		/// </summary>
		internal static Double GetTemperaturePMassH(double pressure, double massEnthalpy)
		{
            // Backward equation T(p,h) with π = p/1e6 and η = h/2.5e6, summed as n·π^I·(η+1)^J.
            // For p = 3e6 Pa and h = 5e5 the bases are π = 3 and η+1 = 1.2. The sum is the
            // temperature itself, with no iteration against the forward equations.
            double piIn = pressure * 1.0e-6;
            double inH = massEnthalpy / 2.5e6;
            double temperature = 0;
            int exponenti = 0;
            int exponentJ = 0;
            // The bound 20 is the row count of PMassHCoeffs.
            for (int i = 0; i < 20; i++)
            {
                exponenti = Region1Coefficients.PMassHCoeffs[i].I;
                exponentJ = Region1Coefficients.PMassHCoeffs[i].J;
                temperature += Region1Coefficients.PMassHCoeffs[i].n * piIn.Power(exponenti) * (inH + 1.0).Power(exponentJ);
            }
            return temperature;
		}

		/// <summary>
		/// Temperature p=1.0e+6Pa,s=1.0*10^3[J/kg*K]
		/// </summary>
		internal static Double GetTemperaturePMassS(double pressure, double massEntropy)
		{
            // Backward equation T(p,s) with π = p/1e6 and σ = s/1000, summed as n·π^I·(σ+2)^J. For
            // example, s = 500 gives σ+2 = 2.5.
            double piIn = pressure * 1.0e-6;
            double inS = massEntropy * 0.001;
            double temperature = 0;

            // The bound 20 is the row count of PMassSCoeffs.
            for (int i = 0; i < 20; i++)
            {
                var factor = Region1Coefficients.PMassSCoeffs[i];
                temperature += factor.n * piIn.Power(factor.I) * (inS + 2.0).Power(factor.J);
            }

            return temperature;
		}

        internal static double GetThermalExpansionCoefficient(double pressure, double temperature)
        {
            var pIn = pressure / Region1._pressureReference;
            var inverseIn = Region1._temperatureReference / temperature;
            var gammaP = FirstPressureDerivative(pIn, inverseIn);
            // (gamma_pi - tau * gamma_pitau) / (T * gamma_pi): the temperature derivative of volume
            // divided by volume.
            return (gammaP - inverseIn * FirstDerivative(pIn, inverseIn)) / (temperature * gammaP);
        }
    }
}
