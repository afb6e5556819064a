/*
 * Checks the IAPWS-IF97 water and steam code against reference values: pressure-temperature states
 * in regions 1, 2, 3 and 5, thermal expansion against a finite difference, temperature from
 * pressure with enthalpy or entropy, saturation and two-phase states, boundary and backward helper
 * functions, viscosity and thermal conductivity, and the caching entry points. Each comparison
 * goes through Near, a relative-tolerance check. Mass and molar entry points are tied together by
 * the molar mass 0.01801528 kg/mol.
 */
using System;
using FluidPropertiesCore;
using IAPWS_IF97;
using Xunit;

namespace IAPWSIF97.Tests
{
    // Expected values are the verification values of the IAPWS-IF97 release and its supplementary
    // releases (SI units: Pa, K, J/kg, J/(kg K), m3/kg).
    public class IAPWSIF97Tests
    {
        private static void Near(double expected, double actual, double relative = 1e-8)
        {
            // The tolerance is relative: an expected 1500 K at 1e-8 allows ±1.5e-5 K, and an
            // expected value of 0 would demand an exact match.
            Assert.True(Math.Abs(actual - expected) <= Math.Abs(expected) * relative, $"expected {expected}, got {actual}");
        }

        [Theory]
        [InlineData(3e6, 300, 0.00100215168, 115331.273, 392.294792, 1507.73921)]        // region 1
        [InlineData(3500, 700, 92.3015898, 3335683.75, 10174.9996, 644.289068)]           // region 2
        [InlineData(25583701.8185222, 650, 0.002, 1863430.19, 4054.27273, 502.005554)]   // region 3
        [InlineData(78309563.9, 750, 0.002, 2258688.45, 4469.71906, 760.696041)]         // region 3
        [InlineData(30e6, 2000, 0.0311385219, 6571226.04, 8536.40523, 1067.36948)]      // region 5
        public void PressureTemperatureGivesTheStateOfEachRegion(double p, double t, double v, double h, double s, double w)
        {
            IFluidProperties state = new PropertyCalculator().GetPressureTemperature(p, t);
            Near(v, state.SpecificVolume, 1e-7);
            Near(h, state.MassEnthalpy);
            Near(s, state.MassEntropy);
            Near(w, state.Phases[0].SpeedOfSound, 1e-7);
            // For region 1, 0.00100215168 m3/kg times the molar mass gives about 1.8054e-5 m3/mol,
            // so the mole density is about 55389 mol/m3.
            Near(v * 0.01801528, state.MolarVolume);
            Near(1 / (v * 0.01801528), state.MoleDensity, 1e-7);
            // The calculator object and the static IAPWS97 entry point must give identical
            // enthalpy, since Assert.Equal here has no tolerance.
            Assert.Equal(IAPWS97.GetPTProperties(p, t).MassEnthalpy, state.MassEnthalpy);
        }

        [Theory]
        [InlineData(3e6, 300)]                  // region 1
        [InlineData(3500, 700)]                 // region 2
        [InlineData(25583701.8185222, 650)]     // region 3
        [InlineData(30e6, 2000)]                // region 5
        public void ThermalExpansionIsTheTemperatureDerivativeOfVolumeOverVolume(double p, double t)
        {
            // A central difference over ±0.01 K estimates dv/dT at constant pressure. Divided by
            // v, it must match the thermal expansion coefficient within 1e-5 relative, which
            // leaves room for the difference error.
            double dvdT = (IAPWS97.GetPTProperties(p, t + 0.01).SpecificVolume - IAPWS97.GetPTProperties(p, t - 0.01).SpecificVolume) / 0.02;
            Near(dvdT / IAPWS97.GetPTProperties(p, t).SpecificVolume, IAPWS97.GetPTProperties(p, t).Phases[0].ThermalExpansionCoefficient, 1e-5);
        }

        [Theory]
        [InlineData(3e6, 500e3, false, 391.798509, 1e-8)]        // region 1, backward equation
        [InlineData(3e6, 500, true, 307.842258, 1e-8)]
        [InlineData(3e6, 3000e3, false, 575.373370, 1e-8)]       // region 2
        [InlineData(0.1e6, 7500, true, 399.517097, 1e-8)]
        [InlineData(19.2e6, 2999532.98337005, false, 704, 1.4e-5)]    // region 2b near the 2b/2c boundary: within 10 mK of the forward equation
        [InlineData(20e6, 1700e3, false, 629.3083892, 1e-8)]     // region 3
        [InlineData(20e6, 3800, true, 628.2959869, 1e-8)]
        [InlineData(0.5e6, 5219768.55, false, 1500, 1e-8)]       // region 5, solved on the forward equation
        [InlineData(0.5e6, 9654.08875, true, 1500, 1e-8)]
        [InlineData(30e6, 7729.70133, true, 1500, 1e-8)]
        public void PressureEnthalpyAndPressureEntropyFindTheTemperature(double p, double value, bool entropy, double t, double tolerance)
        {
            if (entropy)
            {
                Near(t, IAPWS97.GetPSMassProperties(p, value).Temperature, tolerance);
                Near(t, IAPWS97.GetPSProperties(p, value * 0.01801528).Temperature, tolerance);
            }
            else
            {
                Near(t, IAPWS97.GetPHMassProperties(p, value).Temperature, tolerance);
                Near(t, IAPWS97.GetPHProperties(p, value * 0.01801528).Temperature, tolerance);
            }
        }

        [Fact]
        public void SaturationAndTwoPhaseStates()
        {
            // At 1 MPa the saturation temperature is about 453.04 K. So 453.0 K is liquid and
            // 453.1 K is vapour, each close enough for its enthalpy to match the saturated one
            // within 1e-3.
            Near(453.035632, IAPWS97.GetBubblePressure(1e6).Temperature);
            Near(IAPWS97.GetPTProperties(1e6, 453.0).MassEnthalpy, IAPWS97.GetBubblePressure(1e6).MassEnthalpy, 1e-3);
            Near(IAPWS97.GetPTProperties(1e6, 453.1).MassEnthalpy, IAPWS97.GetDewPressure(1e6).MassEnthalpy, 1e-3);
            // Near the critical point both saturated phases come from region 3 at the saturation pressure.
            foreach (var state in new IFluidProperties[] { IAPWS97.GetBubblePressure(20e6), IAPWS97.GetDewPressure(20e6) })
                Near(20e6, Region3.GetPressure(state.MassDensity, state.Temperature), 1e-6);
            // The saturated liquid at 20 MPa must be more than twice as dense as the vapour, so
            // the two saturated states really differ.
            Assert.True(IAPWS97.GetBubblePressure(20e6).MassDensity > 2 * IAPWS97.GetDewPressure(20e6).MassDensity);
            // At the critical pressure of 22.064 MPa, and above it, null comes back instead of a
            // state.
            Assert.Null(IAPWS97.GetBubblePressure(22.064e6));
            Assert.Null(IAPWS97.GetDewPressure(25e6));

            // A vapour fraction of 0.3 gives the lever-rule enthalpy 0.7 hL + 0.3 hV and a latent
            // heat of hV - hL. A pressure-enthalpy call at that enthalpy must land back on the
            // same two-phase enthalpy.
            IFluidProperties wet = new PropertyCalculator().GetPressureVapourFraction(1e6, 0.3);
            double hL = IAPWS97.GetBubblePressure(1e6).MassEnthalpy, hV = IAPWS97.GetDewPressure(1e6).MassEnthalpy;
            Near(0.7 * hL + 0.3 * hV, wet.MassEnthalpy);
            Near(hV - hL, wet.MassLatentHeat);
            Near(0.7 * hL + 0.3 * hV, IAPWS97.GetPHMassProperties(1e6, 0.7 * hL + 0.3 * hV).MassEnthalpy);
        }

        [Fact]
        public void SaturationLineSurfaceTensionAndHsBackwardFunctions()
        {
            Near(12.3443146e6, Region4.CalculateSaturationPressure(600));
            Near(584.149488, Region4.CalculateSaturationTemperature(10e6));
            // Surface tension is checked at 1e-3 only, because the reference value has four
            // significant digits.
            Near(0.05891, Region4.CalculateSurfaceTension(373.15), 1e-3);
            Near(346.8475498, Region4.CalculateSaturationTemperatureHS(1.8e6, 5300));
            Near(25.55703246e6, Region3.GetPressureHMassS(1.7e6, 3800));
            Near(88.39043281e6, Region3.GetPressureHMassS(2.7e6, 5000));
            Near(17.24175718e6, Region3.GetP3SatHMass(1.7e6));
            Near(16.87755057e6, Region3.GetP3SatSMass(3800));
            Near(308550.9647, IAPWS97.GetH1Liquid(1000));
            Near(1685025.565, IAPWS97.GetH3aLiquid(3800));
            Near(2723729.985, IAPWS97.GetH2abVapour(7000));
            Near(2687693.850, IAPWS97.GetH2c3bVapour(5500));
            Near(713.5259364, IAPWS97.GetTB23(2.6e6, 5100));
            Near(16.5291643e6, IAPWS97.GetRegion2BoundaryPressure(623.15));
            // Assert.Throws needs exactly Exception here, not a subclass, for an enthalpy of 3e6
            // J/kg.
            Assert.Throws<Exception>(() => Region3.GetP3SatHMass(3e6));
        }

        [Fact]
        public void ViscosityAndThermalConductivity()
        {
            // The arguments are density in kg/m3 and temperature in K. The density of 0 at 873.15
            // K checks the dilute-gas limit.
            Near(889.735100e-6, Viscosity.GetViscosity(998, 298.15));
            Near(77.430195e-6, Viscosity.GetViscosity(600, 873.15));
            Near(0.607712868, ThermalConductivity.GetThermalConductivityNoCriticalCorrection(998, 298.15));
            Near(0.0791034659, ThermalConductivity.GetThermalConductivityNoCriticalCorrection(0, 873.15));
            // A liquid state adds the critical enhancement, which is small far from the critical point.
            IPhaseProperties liquid = IAPWS97.GetPTProperties(0.1e6, 298.15).Phases[0];
            // A tolerance of 2e-3 on 0.6065 allows about ±0.0012 W/(m K).
            Near(0.6065, liquid.ThermalConductivity, 2e-3);
            Near(890.0e-6, liquid.Viscosity, 1e-3);
            // Near the critical point the enhancement, from cp in J/(kg K), is most of the conductivity.
            Near(0.366879, new Region3Properties(222, 647.35, 1).ThermalConductivity, 1e-5);
        }

        [Fact]
        public void CachingResultsMatchTheDirectOnes()
        {
            // With the default tolerance of 1e-8, the caching versions must reproduce the direct
            // results almost exactly.
            Near(IAPWS97.GetPTProperties(30e6, 700).MassEnthalpy, IAPWS97.GetCachingPTProperties(30e6, 700).MassEnthalpy);
            Near(IAPWS97.GetPHMassProperties(3e6, 500e3).MassEntropy, IAPWS97.GetCachingPHMassProperties(3e6, 500e3).MassEntropy);
            // 0.5 MPa with this entropy is the region 5 case above at 1500 K, so the cached phase
            // enthalpy must match that case's 5219768.55 J/kg.
            IFluidProperties cached = IAPWS97.GetCachingPSMassProperties(0.5e6, 9654.08875);
            Near(1500, cached.Temperature, 1e-6);
            Near(5219768.55, cached.Phases[0].MassEnthalpy, 1e-7);
        }
    }
}
