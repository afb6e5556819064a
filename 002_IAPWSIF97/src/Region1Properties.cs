/*
 * Exposes region 1 properties for one fixed pressure, temperature and phase fraction, and each
 * getter recomputes its value from Region1 with no caching. Mole-based values are the mass-based
 * ones scaled by CommonParameters.MolecularWeight. ThermalConductivity chains several getters,
 * reading density, both heat capacities, dρ/dp and Viscosity, so a single read sums the Gibbs
 * series many times.
 */
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    public class Region1Properties : IPhaseProperties
    {
        /// <summary>
        /// The single fraction is stored as both the mass fraction and the mole fraction, with no
        /// conversion between the two.
        /// </summary>
        public Region1Properties(double pressure, double temperature, double fraction)
        {
            this.Pressure = pressure;
            this.Temperature = temperature;
            this.MassFraction = fraction;
            this.MoleFraction = fraction;
        }

        public double MassDensity
        {
            get
            {
                return 1.0 / Region1.GetSpecificVolume(Pressure, Temperature);
            }
        }

        public double MassEnthalpy
        {
            get
            {
                return Region1.GetMassEnthalpy(Pressure, Temperature);
            }
        }

        public double MassEntropy
        {
            get { return Region1.GetMassEntropy(Pressure, Temperature); }
        }

        public double MassFraction { get; private set; }

        public double MassInternalEnergy
        {
            get { return Region1.GetMassInternalEnergy(Pressure, Temperature); }
        }

        public double MassIsobaricHeatCapacity
        {
            get { return Region1.GetMassIsobaricHeatCapacity(Pressure, Temperature); }
        }

        public double MassIsochoricHeatCapacity
        {
            get { return Region1.GetMassIsochoricHeatCapacity(Pressure, Temperature); }
        }

        /// <summary>
        /// Mass per mole divided by mass per volume gives volume per mole; the value comes from
        /// MassDensity, which is itself the inverse of Region1.GetSpecificVolume.
        /// </summary>
        public double MolarVolume
        {
            get
            {
                return MolecularWeight / MassDensity;
            }
        }

        public double MoleDensity
        {
            get { return MassDensity / MolecularWeight; }
        }

        public double MoleEnthalpy
        {
            get { return MassEnthalpy * MolecularWeight; }
        }

        public double MoleEntropy
        {
            get { return MassEntropy * MolecularWeight; }
        }

        public double MoleFraction { get; private set; }

        public double MoleInternalEnergy
        {
            get { return MassInternalEnergy * MolecularWeight; }
        }

        public double MoleIsobaricHeatCapacity
        {
            get { return MassIsobaricHeatCapacity * MolecularWeight; }
        }

        public double MoleIsochoricHeatCapacity
        {
            get { return MassIsochoricHeatCapacity * MolecularWeight; }
        }

        public double Pressure { get; private set; }

        public double SpecificVolume
        {
            get
            {
                return Region1.GetSpecificVolume(Pressure, Temperature);
            }
        }

        public double SpeedOfSound
        {
            get
            {
                return Region1.GetSpeedOfSound(Pressure, Temperature);
            }
        }

        public double Temperature { get; private set; }

        public double ThermalConductivity
        {
            get
            {
                // Every input below is read fresh, so each call evaluates density, both heat
                // capacities and viscosity again, and density more than once.
                var dRhodP = Region1.GetdRhodP(Pressure, Temperature);

                return IAPWS_IF97.ThermalConductivity.GetThermalConductivity(
                    MassDensity, Temperature,
                    MassIsobaricHeatCapacity, MassIsochoricHeatCapacity,
                    dRhodP, Viscosity
                );
            }
        }

        public double ThermalExpansionCoefficient
        {
            get
            {
                return Region1.GetThermalExpansionCoefficient(Pressure, Temperature);
            }
        }

        public double Viscosity
        {
            get
            {
                // The expression 1/SpecificVolume is the same quantity that MassDensity returns.
                return IAPWS_IF97.Viscosity.GetViscosity(1/SpecificVolume, Temperature);
            }
        }

        /// <summary>
        /// Set once from CommonParameters; every Mole* property multiplies or divides by it.
        /// </summary>
        public double MolecularWeight {get; } = CommonParameters.MolecularWeight;
    }
}
