/*
 * Stores a density, temperature and fraction at construction and computes every other property
 * afresh on each read by passing density and temperature to the Region3 functions. Molar values
 * come from the mass values through MolecularWeight. Thermal conductivity needs both heat
 * capacities, dRho/dP and viscosity, so each read repeats those computations.
 */
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    public class Region3Properties : IPhaseProperties
    {
        #region Public Properties

        public double MassDensity { get; private set; } = double.NaN;

        public double SpecificVolume { get; private set; } = double.NaN;

        #endregion Public Properties

        #region Constructor

        public Region3Properties(double massDensity, double temperature, double fraction)
        {
            MassDensity = massDensity;
            // Specific volume is the reciprocal of density, so a density of zero gives positive
            // infinity under double arithmetic.
            SpecificVolume = 1 / MassDensity;

            Temperature = temperature;
            MassFraction = fraction;
            // Water is a single substance, so the phase's mass and mole fractions are the same
            // number.
            MoleFraction = fraction;
        }

        #endregion Constructor

        #region IPhaseProperties Interface

        public double MassEnthalpy => Region3.GetMassEnthalpy(MassDensity, Temperature);
        public double MassEntropy => Region3.GetMassEntropy(MassDensity, Temperature);
        public double MassFraction { get; private set; }
        public double MassInternalEnergy => Region3.GetMassInternalEnergy(MassDensity, Temperature);
        public double MassIsobaricHeatCapacity => Region3.GetMassIsobaricHeatCapacity(MassDensity, Temperature);
        public double MassIsochoricHeatCapacity => Region3.GetMassIsochoricHeatCapacity(MassDensity, Temperature);
        /// <summary>
        /// Example: a density of 322 kg/m³ gives 18.01528e-3 / 322 ≈ 5.595e-5 m³/mol.
        /// </summary>
        public double MolarVolume => MolecularWeight / MassDensity;
        public double MoleDensity => MassDensity / MolecularWeight;
        public double MoleEnthalpy => MassEnthalpy * MolecularWeight;
        public double MoleEntropy => MassEntropy * MolecularWeight;
        public double MoleFraction { get; private set; }
        public double MoleInternalEnergy => MassInternalEnergy * MolecularWeight;
        public double MoleIsobaricHeatCapacity => MassIsobaricHeatCapacity * MolecularWeight;
        public double MoleIsochoricHeatCapacity => MassIsochoricHeatCapacity * MolecularWeight;
        public double Pressure => Region3.GetPressure(MassDensity, Temperature);
        public double SpeedOfSound => Region3.GetSpeedOfSound(MassDensity, Temperature);
        public double Temperature { get; private set; }
        public double ThermalConductivity
        {
            get
            {
                var dRhoDP = Region3.GetdRhodP(MassDensity, Temperature);

                return IAPWS_IF97.ThermalConductivity.GetThermalConductivity(MassDensity,
                    Temperature, MassIsobaricHeatCapacity, MassIsochoricHeatCapacity, dRhoDP, Viscosity);
            }
        }
        /// <summary>
        /// 1 / SpecificVolume equals MassDensity, which is set in the constructor.
        /// </summary>
        public double Viscosity => IAPWS_IF97.Viscosity.GetViscosity(1 / SpecificVolume, Temperature);

        #endregion IPhaseProperties Interface

        /// <summary>
        /// Given in kg/mol, so multiplying a per-kilogram value by it gives a per-mole value.
        /// </summary>
        public double MolecularWeight { get; } = 18.01528e-3;

        public double ThermalExpansionCoefficient => Region3.GetThermalExpansionCoefficient(MassDensity, Temperature);
    }
}
