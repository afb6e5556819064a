/*
 * Adapts the static IAPWS97 routines to the IPropertyCalculator interface. Each method passes its
 * arguments on unchanged and returns whatever IFluidProperties object that routine builds, with no
 * state kept between calls. PTDensity is a separate serializable record of one pressure,
 * temperature and density.
 */
using System;
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    public class PropertyCalculator : IPropertyCalculator
    {
        public IFluidProperties GetBubblePressure(double pressure) {
            return IAPWS97.GetBubblePressure(pressure);
        }

        public IFluidProperties GetDewPressure(double pressure) {
            return IAPWS97.GetDewPressure(pressure);
        }

        public IFluidProperties GetPressureEnthalpy(double pressure, double enthalpy) {
            return IAPWS97.GetPHProperties(pressure, enthalpy);
        }

        public IFluidProperties GetPressureEntropy(double pressure, double entropy) {
            return IAPWS97.GetPSProperties(pressure, entropy);
        }

        public IFluidProperties GetPressureMassEnthalpy(double pressure, double massEnthalpy) {
            return IAPWS97.GetPHMassProperties(pressure, massEnthalpy);
        }

        public IFluidProperties GetPressureMassEntropy(double pressure, double massEntropy) {
            return IAPWS97.GetPSMassProperties(pressure, massEntropy);
        }

        public IFluidProperties GetPressureTemperature(double pressure, double temperature) {
            return IAPWS97.GetPTProperties(pressure, temperature);
        }

        /// <summary>
        /// The vapour fraction goes to the same mass-fraction routine that
        /// GetPressureVapourMassFraction calls, so both entry points return the same result for the
        /// same number.
        /// </summary>
        public IFluidProperties GetPressureVapourFraction(double pressure, double vapourFraction) {
            return IAPWS97.GetPressureVapourMassFraction(pressure, vapourFraction);
        }

        public IFluidProperties GetPressureVapourMassFraction(double pressure, double vapourMassFraction) {
            return IAPWS97.GetPressureVapourMassFraction(pressure, vapourMassFraction);
        }
    }

    [Serializable]
    public class PTDensity {
        /// <summary>
        /// The parameterless constructor leaves all three values at zero until the setters assign
        /// them.
        /// </summary>
        public PTDensity() {}
        public PTDensity(double pressure, double temperature, double density) {
            Pressure = pressure;
            Temperature = temperature;
            Density = density;
        }
        public double Density { get; set; }

        public double Pressure { get; set; }

        public double Temperature { get; set; }
    }
}
