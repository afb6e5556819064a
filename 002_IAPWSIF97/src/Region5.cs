/*
 * Evaluates properties from a Gibbs free energy split into an ideal part and a residual part,
 * expressed in pi = p / 1e6 and tau = 1000 / T. Each property method reduces its inputs this way,
 * combines derivatives from the private sum helpers and scales the result by
 * CommonParameters.GasConstant. Each helper reads exactly six entries of Region5Coefficients.Ideal
 * or Region5Coefficients.Residual. The two temperature solvers invert enthalpy or entropy: they
 * make a fitted guess, run a short bracket search, then refine by false position using the forward
 * methods.
 */
using FluidPropertiesCore;
using System;

namespace IAPWS_IF97
{
  /// <summary>
  /// Every member is static and the only fields are constants, so no call depends on an earlier
  /// one.
  /// </summary>
  internal static class Region5
  {
    /// <summary>
    /// Pressure divided by this gives pi, so 2e7 gives pi = 20. GetSpecificVolume divides by it
    /// again to turn gamma_pi into a volume.
    /// </summary>
    private const double _pressureReference = 1E6;
    /// <summary>
    /// This divided by temperature gives tau, so T = 1500 gives tau = 0.6667; a higher temperature
    /// means a smaller tau.
    /// </summary>
    private const double _temperatureReference = 1000;

    #region Private Methods

    #region Gibbs

    #region Gibbs

    /// <summary>
    /// Returns gamma = gamma0 + gammar. GetMassEntropy builds the same sum inline instead of
    /// calling here.
    /// </summary>
    private static double Gibbs(double reducedPressure, double inverseReducedTemperature)
    {
      return IdealGibbs(reducedPressure, inverseReducedTemperature) +
        ResidualGibbs(reducedPressure, inverseReducedTemperature);
    }

    #endregion

    #region Ideal

    #region Ideal

    #region IdealFirstInverseTemperatureDerivative

    /// <summary>
    /// Takes the tau derivative of the IdealGibbs sum term by term as n J tau^(J-1). The ln(pi)
    /// term has no tau and drops out, and a J = 0 term adds nothing.
    /// </summary>
    private static double IdealFirstInverseTemperatureDerivative(double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        IdealCoefficient c = Region5Coefficients.Ideal[i];
        sum += c.no * c.Jo * DoubleExtensions.Power(inverseReducedTemperature, c.Jo - 1);
      }

      return sum;
    }

    #endregion

    #region IdealFirstPressureDerivative

    /// <summary>
    /// In the ideal part only ln(pi) depends on pi, so this is 1/pi with no sum; pi = 0 gives
    /// positive infinity.
    /// </summary>
    private static double IdealFirstPressureDerivative(double reducedPressure)
    {
      return 1 / reducedPressure;
    }

    #endregion

    #region IdealGibbs

    /// <summary>
    /// Computes gamma0 = ln(pi) + sum of n tau^J. Math.Log gives NaN for a negative pi.
    /// </summary>
    private static double IdealGibbs(double reducedPressure, double inverseReducedTemperature)
    {
      double sum = Math.Log(reducedPressure);
      for (int i = 0; i < 6; i++)
      {
        IdealCoefficient c = Region5Coefficients.Ideal[i];
        sum += c.no * DoubleExtensions.Power(inverseReducedTemperature, c.Jo);
      }

      return sum;
    }

    #endregion

    #region IdealSecondInverseTemperatureDerivative

    /// <summary>
    /// Each term is n J (J - 1) tau^(J - 2), so J = 0 and J = 1 terms add nothing.
    /// </summary>
    private static double IdealSecondInverseTemperatureDerivative(double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        IdealCoefficient c = Region5Coefficients.Ideal[i];
        sum += c.no * c.Jo * (c.Jo - 1) * DoubleExtensions.Power(inverseReducedTemperature, c.Jo - 2);
      }

      return sum;
    }

    #endregion

    #region IdealSecondPressureDerivative

    /// <summary>
    /// pi = 2 gives -0.25. The leading 1 in the cv and speed-of-sound denominators equals -pi^2
    /// times this value, which is why those methods call only the residual second pressure
    /// derivative.
    /// </summary>
    private static double IdealSecondPressureDerivative(double reducedPressure)
    {
      return -1 / (reducedPressure * reducedPressure);
    }

    #endregion

    #endregion

    #endregion

    #region Residual

    #region Residual

    #region ResidualFirstDerivative

    /// <summary>
    /// Despite the name, this is the mixed pi-tau derivative n I J pi^(I-1) tau^(J-1). It feeds the
    /// tau pi gammar_pitau terms of cv, speed of sound and thermal expansion.
    /// </summary>
    private static double ResidualFirstDerivative(double reducedPressure, double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        RegionCoefficient c = Region5Coefficients.Residual[i];
        sum += c.n * c.I * c.J
          * DoubleExtensions.Power(reducedPressure, c.I - 1)
          * DoubleExtensions.Power(inverseReducedTemperature, c.J - 1);
      }

      return sum;
    }

    #endregion

    #region ResidualFirstInverseTemperatureDerivative

    private static double ResidualFirstInverseTemperatureDerivative(double reducedPressure, double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        RegionCoefficient c = Region5Coefficients.Residual[i];
        sum += c.n * c.J
          * DoubleExtensions.Power(reducedPressure, c.I)
          * DoubleExtensions.Power(inverseReducedTemperature, c.J - 1);
      }

      return sum;
    }

    #endregion

    #region ResidualFirstPressureDerivative

    private static double ResidualFirstPressureDerivative(double reducedPressure, double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        RegionCoefficient c = Region5Coefficients.Residual[i];
        sum += c.n * c.I
          * DoubleExtensions.Power(reducedPressure, c.I - 1)
          * DoubleExtensions.Power(inverseReducedTemperature, c.J);
      }

      return sum;
    }

    #endregion

    #region ResidualGibbs

    private static double ResidualGibbs(double reducedPressure, double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        RegionCoefficient c = Region5Coefficients.Residual[i];
        sum += c.n
          * DoubleExtensions.Power(reducedPressure, c.I)
          * DoubleExtensions.Power(inverseReducedTemperature, c.J);
      }

      return sum;
    }

    #endregion

    #region ResidualSecondInverseTemperatureDerivative

    private static double ResidualSecondInverseTemperatureDerivative(double reducedPressure, double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        RegionCoefficient c = Region5Coefficients.Residual[i];
        sum += c.n * c.J * (c.J - 1)
          * DoubleExtensions.Power(reducedPressure, c.I)
          * DoubleExtensions.Power(inverseReducedTemperature, c.J - 2);
      }

      return sum;
    }

    #endregion

    #region ResidualSecondPressureDerivative

    /// <summary>
    /// Each term is n I (I-1) pi^(I-2) tau^J. It is used in 1 - pi^2 gammar_pipi and, together with
    /// the ideal part, in GetdRhodP.
    /// </summary>
    private static double ResidualSecondPressureDerivative(double reducedPressure, double inverseReducedTemperature)
    {
      double sum = 0;
      for (int i = 0; i < 6; i++)
      {
        RegionCoefficient c = Region5Coefficients.Residual[i];
        sum += c.n * c.I * (c.I - 1)
          * DoubleExtensions.Power(reducedPressure, c.I - 2)
          * DoubleExtensions.Power(inverseReducedTemperature, c.J);
      }

      return sum;
    }

    #endregion

    #endregion

    #endregion

    #endregion

    #endregion

    #region Public Properties

    #region GetdRhodP

    /// <summary>
    /// With rho = p* / (R T gamma_pi), d rho / dp = -gamma_pipi / (R T gamma_pi^2). The chain-rule
    /// factor 1/p* cancels the p* in rho, so the reference pressure drops out.
    /// </summary>
    internal static double GetdRhodP(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;

      // A zero total pressure derivative makes the quotient divide by zero.
      return -1 / (CommonParameters.GasConstant * temperature) * ((IdealSecondPressureDerivative(reducedPressure)
        + ResidualSecondPressureDerivative(reducedPressure, inverseReducedTemperature))
          / DoubleExtensions.Power(IdealFirstPressureDerivative(reducedPressure) + ResidualFirstPressureDerivative(reducedPressure, inverseReducedTemperature), 2));
    }

    #endregion

    #region GetMassEnthalpy

    /// <summary>
    /// Computes h = R T tau gamma_tau. Since T times tau is 1000, temperature enters only through
    /// gamma_tau.
    /// </summary>
    internal static double GetMassEnthalpy(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      double enthalpy = IdealFirstInverseTemperatureDerivative(inverseReducedTemperature)
        + ResidualFirstInverseTemperatureDerivative(reducedPressure, inverseReducedTemperature);

      return CommonParameters.GasConstant * temperature * inverseReducedTemperature * enthalpy;
    }

    #endregion

    #region GetMassEntropy

    /// <summary>
    /// Computes s = R (tau gamma_tau - gamma). The local named enthalpy holds the dimensionless h /
    /// (R T).
    /// </summary>
    internal static double GetMassEntropy(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      double gibbs = IdealGibbs(reducedPressure, inverseReducedTemperature) +
        ResidualGibbs(reducedPressure, inverseReducedTemperature);
      double enthalpy = inverseReducedTemperature *
        (IdealFirstInverseTemperatureDerivative(inverseReducedTemperature) +
        ResidualFirstInverseTemperatureDerivative(reducedPressure, inverseReducedTemperature));

      return CommonParameters.GasConstant * (enthalpy - gibbs);
    }

    #endregion

    #region GetMassInternalEnergy

    /// <summary>
    /// Computes u = R T (tau gamma_tau - pi gamma_pi). tmp1 is pi gamma_pi, whose ideal share pi *
    /// (1/pi) is 1.
    /// </summary>
    internal static double GetMassInternalEnergy(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      double tmp1 = reducedPressure *
        (IdealFirstPressureDerivative(reducedPressure) +
        ResidualFirstPressureDerivative(reducedPressure, inverseReducedTemperature));
      double tmp2 = inverseReducedTemperature *
        (IdealFirstInverseTemperatureDerivative(inverseReducedTemperature) +
        ResidualFirstInverseTemperatureDerivative(reducedPressure, inverseReducedTemperature));

      return CommonParameters.GasConstant * temperature * (tmp2 - tmp1);
    }

    #endregion

    #region GetMassIsobaricHeatCapacity

    /// <summary>
    /// Computes cp = -R tau^2 gamma_tautau, with ideal and residual parts together.
    /// </summary>
    internal static double GetMassIsobaricHeatCapacity(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      double isobaricHeatCapacity = -(inverseReducedTemperature * inverseReducedTemperature) *
        (IdealSecondInverseTemperatureDerivative(inverseReducedTemperature) +
        ResidualSecondInverseTemperatureDerivative(reducedPressure, inverseReducedTemperature));

      return CommonParameters.GasConstant * isobaricHeatCapacity;
    }

    #endregion

    #region GetMassIsochoricHeatCapacity

    /// <summary>
    /// Computes cv = cp - R (1 + pi gammar_pi - tau pi gammar_pitau)^2 / (1 - pi^2 gammar_pipi).
    /// tmp1 is the subtracted term and tmp2 is the dimensionless cp, with the ideal contributions
    /// folded into the 1s.
    /// </summary>
    internal static double GetMassIsochoricHeatCapacity(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      double tmp1 = 1 + reducedPressure *
        (ResidualFirstPressureDerivative(reducedPressure, inverseReducedTemperature) -
        inverseReducedTemperature * ResidualFirstDerivative(reducedPressure, inverseReducedTemperature));
      tmp1 *= tmp1;
      tmp1 /= 1 - (reducedPressure * reducedPressure) * ResidualSecondPressureDerivative(reducedPressure, inverseReducedTemperature);
      double tmp2 = -(inverseReducedTemperature * inverseReducedTemperature) *
        (IdealSecondInverseTemperatureDerivative(inverseReducedTemperature) +
        ResidualSecondInverseTemperatureDerivative(reducedPressure, inverseReducedTemperature));

      return CommonParameters.GasConstant * (tmp2 - tmp1);
    }

    #endregion

    #region GetSpecificVolume

    /// <summary>
    /// Computes v = R T gamma_pi / p*. With no residual part, gamma_pi is 1/pi, so this reduces to
    /// R T / p.
    /// </summary>
    internal static double GetSpecificVolume(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      double tmp = IdealFirstPressureDerivative(reducedPressure) +
        ResidualFirstPressureDerivative(reducedPressure, inverseReducedTemperature);

      return CommonParameters.GasConstant * temperature * tmp / _pressureReference;
    }

    #endregion

    #region GetSpeedOfSound

    /// <summary>
    /// Computes w = sqrt(R T (1 + pi gammar_pi)^2 / ((1 - pi^2 gammar_pipi) + (1 + pi gammar_pi -
    /// tau pi gammar_pitau)^2 / (tau^2 gamma_tautau))). tmp2 is the expanded square in the
    /// numerator, and tmp5 has the sign of gamma_tautau.
    /// </summary>
    internal static double GetSpeedOfSound(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      double tmp1 = ResidualFirstPressureDerivative(reducedPressure, inverseReducedTemperature);
      double tmp2 = 1 + 2 * reducedPressure * tmp1 + (reducedPressure * reducedPressure) * tmp1 * tmp1;
      double tmp3 = 1 - (reducedPressure * reducedPressure) *
        ResidualSecondPressureDerivative(reducedPressure, inverseReducedTemperature);
      double tmp4 = 1 + reducedPressure * tmp1 - inverseReducedTemperature * reducedPressure *
        ResidualFirstDerivative(reducedPressure, inverseReducedTemperature);
      tmp4 *= tmp4;
      double tmp5 = inverseReducedTemperature * inverseReducedTemperature *
        (IdealSecondInverseTemperatureDerivative(inverseReducedTemperature) +
        ResidualSecondInverseTemperatureDerivative(reducedPressure, inverseReducedTemperature));

      // A negative quotient makes Math.Sqrt return NaN rather than throw an exception.
      return Math.Sqrt(CommonParameters.GasConstant * temperature * (tmp2 / (tmp3 + tmp4 / tmp5)));
    }

    #endregion

    #region GetTemperaturePMassEnthalpy

    /// <summary>
    /// Uses the default enthalpy tolerance. The loop compares this tolerance with an enthalpy
    /// residual, not with a temperature difference.
    /// </summary>
    internal static double GetTemperaturePMassEnthalpy(double pressure, double massEnthalpy)
    {
      return GetTemperaturePMassEnthalpy(pressure, massEnthalpy, CommonParameters.DefaultMassEnthalpyTolerance);
    }

    /// <summary>
    /// Solves h(p, T) = massEnthalpy for T. The guess is a quadratic in enthalpy whose coefficients
    /// are blended linearly in pressure between two sets. v = 0 at the offset pressure and v = 1
    /// one span u above it; pressures outside that range extrapolate.
    /// </summary>
    internal static double GetTemperaturePMassEnthalpy(double pressure, double massEnthalpy, double temperatureTolerance)
    {
      double u = 0.498498497500000E+08;
      double A3 = -0.124428994195418e-10;
      double B3 = -0.341133985391315e-11;
      double C3 = 0.514468132633090E-03;
      double D3 = 0.389338753838154E-03;
      double a3 = -848.041138971011;
      double b3 = -408.062049910489;
      double v = (pressure - 100100.1999) / u;
      double V = 1 - v;
      double A = v * B3 + V * A3;
      double B = v * D3 + V * C3;
      double C = v * b3 + V * a3;
      double lowTemperature = A * massEnthalpy * massEnthalpy + B * massEnthalpy + C;
      double lowError = GetMassEnthalpy(pressure, lowTemperature) - massEnthalpy;
      double highTemperature = double.NaN;
      double highError = double.NaN;
      // The step is 0.52 % of the guess, capped at 5.5: a guess of 800 gives 4.16, and any guess
      // above about 1058 gives 5.5.
      double step = Math.Min(lowTemperature * 0.0052, 5.5);
      // A positive error means the guess gives too much enthalpy, so the guess becomes the upper
      // end and the lower end moves one or two steps down. Otherwise the upper end moves up. No
      // more than two steps are tried in either direction.
      if (lowError > 0)
      {
        highError = lowError;
        highTemperature = lowTemperature;
        lowTemperature = highTemperature - step;
        lowError = GetMassEnthalpy(pressure, lowTemperature) - massEnthalpy;
        if (lowError > 0)
        {
          lowTemperature -= step;
          lowError = GetMassEnthalpy(pressure, lowTemperature) - massEnthalpy;
        }
      }
      else
      {
        highTemperature = lowTemperature + step;
        highError = GetMassEnthalpy(pressure, highTemperature) - massEnthalpy;
        if (highError < 0)
        {
          highTemperature += step;
          highError = GetMassEnthalpy(pressure, highTemperature) - massEnthalpy;
        }
      }
      int maxIterations = 1000;
      int iterations = 0;
      bool success = true;
      double newTemperature = double.NaN;
      // Starting at 2 forces a first pass for any tolerance below 2. A tolerance of 2 or more
      // skips the loop, and NaN is returned.
      double error = 2;
      while (Math.Abs(error) > temperatureTolerance)
      {
        // Takes the root of the line through both ends: 1000 at -10 and 1005 at +15 give (15000 +
        // 10050) / 25 = 1002.
        newTemperature = (lowTemperature * highError - highTemperature * lowError) / (highError - lowError);
        error = GetMassEnthalpy(pressure, newTemperature) - massEnthalpy;
        // The new point replaces one end, so each pass gives either the low end a negative error
        // or the high end a non-negative one.
        if (error < 0)
        {
          lowTemperature = newTemperature;
          lowError = error;
        }
        else
        {
          highTemperature = newTemperature;
          highError = error;
        }

        iterations++;
        // The check comes after the increment, so NaN comes back only after a 1001st pass still
        // misses the tolerance.
        if (iterations > maxIterations)
        {
          success = false;
          break;
        }
      }

      if (success)
        return newTemperature;

      return double.NaN;
    }

    #endregion

    #region GetTemperaturePMassEntropy

    internal static double GetTemperaturePMassEntropy(double pressure, double massEntropy)
    {
      return GetTemperaturePMassEntropy(pressure, massEntropy, CommonParameters.DefaultMassEntropyTolerance);
    }

    /// <summary>
    /// Uses the same bracket and false-position scheme as the enthalpy solver, driven by
    /// GetMassEntropy. pressure / PressureStepSize, truncated toward zero and capped at
    /// MaxABCParameterIndex, picks the ABC entry for the guess.
    /// </summary>
    internal static double GetTemperaturePMassEntropy(double pressure, double massEntropy, double temperatureTolerance)
    {
      // A pressure below minus one step gives a negative index, and the array access throws
      // IndexOutOfRangeException.
      int nIndex = Math.Min((int)(pressure / Region5Coefficients.PressureStepSize), Region5Coefficients.MaxABCParameterIndex);
      ABC abc = Region5Coefficients.ABCParameters[nIndex];
      double A = abc.AParameters[0];
      double B = abc.BParameters[0];
      double C = abc.CParameters[0];
      int parameterCount = abc.AParameters.Length;
      // Builds polynomials in raw pressure, not pi: entry j is multiplied by p^j. The B and C
      // arrays need at least as many entries as the A array.
      double pressurePower = pressure;
      for (int j = 1; j < parameterCount; j++)
      {
        A += abc.AParameters[j] * pressurePower;
        B += abc.BParameters[j] * pressurePower;
        C += abc.CParameters[j] * pressurePower;
        pressurePower *= pressure;
      }

      // Here A is the constant term and C is the s^2 coefficient, the reverse of the enthalpy
      // guess.
      double lowTemperature = (C * massEntropy * massEntropy) + (B * massEntropy) + A;
      double lowError = GetMassEntropy(pressure, lowTemperature) - massEntropy;
      double highTemperature = double.NaN;
      double highError = double.NaN;
      // The step is 0.3 % of the guess, capped at 3: a guess of 600 gives 1.8, and from 1000 up it
      // is 3.
      double step = Math.Min(lowTemperature * 0.003, 3);
      if (lowError > 0.0)
      {
        highError = lowError;
        highTemperature = lowTemperature;
        lowTemperature = highTemperature - step;
        lowError = GetMassEntropy(pressure, lowTemperature) - massEntropy;
        if (lowError > 0.0)
        {
          lowTemperature -= step;
          lowError = GetMassEntropy(pressure, lowTemperature) - massEntropy;
        }
      }
      else
      {
        highTemperature = lowTemperature + step;
        highError = GetMassEntropy(pressure, highTemperature) - massEntropy;
        if (highError < 0.0)
        {
          highTemperature += step;
          highError = GetMassEntropy(pressure, highTemperature) - massEntropy;
        }
      }

      // The same limit of 1000 passes as the enthalpy solver.
      int maxIterations = 1000;
      int iterations = 0;
      bool success = true;
      double newTemperature = double.NaN;
      double error = 2.0;
      while (Math.Abs(error) > temperatureTolerance)
      {
        newTemperature = ((lowTemperature * highError) - (highTemperature * lowError)) / (highError - lowError);
        error = GetMassEntropy(pressure, newTemperature) - massEntropy;
        if (error < 0.0)
        {
          lowTemperature = newTemperature;
          lowError = error;
        }
        else
        {
          highTemperature = newTemperature;
          highError = error;
        }
        iterations++;
        if (iterations > maxIterations)
        {
          success = false;
          break;
        }
      }
      if (success)
        return newTemperature;
      return double.NaN;
    }

    #endregion

    #region GetThermalExpansionCoefficient

    internal static double GetThermalExpansionCoefficient(double pressure, double temperature)
    {
      double reducedPressure = pressure / _pressureReference;
      double inverseReducedTemperature = _temperatureReference / temperature;
      // Each derivative is computed once and reused in both the numerator and the denominator.
      double idealFirstPressure = IdealFirstPressureDerivative(reducedPressure);
      double residualFirstPressure = ResidualFirstPressureDerivative(reducedPressure, inverseReducedTemperature);
      double residualFirst = ResidualFirstDerivative(reducedPressure, inverseReducedTemperature);
      // (gamma_pi - tau * gammar_pitau) / (T * gamma_pi): the temperature derivative of volume
      // divided by volume.
      return (idealFirstPressure + residualFirstPressure - (inverseReducedTemperature * residualFirst))
        / (temperature * (idealFirstPressure + residualFirstPressure));
    }

    #endregion
    #endregion
  }
}
