using FluidPropertiesCore;

namespace IAPWS_IF97
{
    /// <seealso cref="FluidPropertiesCore.IPhaseProperties" />
    public class Region2Properties : IPhaseProperties
    {
        #region Public Properties

        /// <summary>
        /// Gets the molecular weight in kg/mol
        /// </summary>
        public double MolecularWeight { get; } = CommonParameters.MolecularWeight;
        #endregion Public Properties

        #region Public Constructors

        /// <summary>
        /// Initializes a new instance of the <see cref="Region2Properties"/> class.
        /// </summary>
        /// <param name="pressure">The pressure in Pa.</param>
        /// <param name="temperature">The temperature in K.</param>
        /// <param name="fraction">The mole/mass fraction of the stream/phase [0-1].</param>
        public Region2Properties(double pressure, double temperature, double fraction)
        {
            // Pressure and temperature are fixed at construction, so every derived property below
            // is recomputed from the same state on each read and nothing is cached.
            Pressure = pressure;
            Temperature = temperature;
            // The same fraction is stored as both mass and mole fraction, which holds only while
            // the stream is pure water.
            MassFraction = fraction;
            MoleFraction = fraction;
        }
        #endregion Public Constructors

        #region Public Properties

        /// <summary>
        /// Gets the mass density in kg/m3
        /// </summary>
        public double MassDensity
        {
            get
            {
                // Density is the reciprocal of specific volume, so a specific volume of zero would
                // give an infinite density.
                return 1 / Region2.GetSpecificVolume(Pressure, Temperature);
            }
        }

        /// <summary>
        /// Gets the mass enthalpy in J/kg
        /// </summary>
        public double MassEnthalpy
        {
            get
            {
                return Region2.GetMassEnthalpy(Pressure, Temperature);
            }
        }

        /// <summary>
        /// Gets the mass entropy in J/kg-K
        /// </summary>
        public double MassEntropy
        {
            get
            {
                return Region2.GetMassEntropy(Pressure, Temperature);
            }
        }

       
        /// <summary>
        /// Gets the mass internal energy in J/kg
        /// </summary>
        public double MassInternalEnergy
        {
            get
            {
                return Region2.GetMassInternalEnergy(Pressure, Temperature);
            }
        }

        /// <summary>
        /// Gets the mass isobaric heat capacity in J/kg-K
        /// </summary>
        public double MassIsobaricHeatCapacity
        {
            get
            {
                return Region2.GetMassIsobaricHeatCapacity(Pressure, Temperature);
            }
        }

        /// <summary>
        /// Gets the mass isochloric heat capacity in J/kg-K
        /// </summary>
        public double MassIsochoricHeatCapacity
        {
            get
            {
                return Region2.GetMassIsochoricHeatCapacity(Pressure, Temperature);
            }
        }

        /// <summary>
        /// Gets the molar volume in m3/mol
        /// </summary>
        public double MolarVolume
        {
            get
            {
                // Dividing kg/mol by kg/m3 gives m3/mol; for example, at 1 kg/m3 the molar volume
                // is 0.01801528 m3/mol.
                return MolecularWeight / MassDensity;
            }
        }

        /// <summary>
        /// Gets the molecular density in mol/m3
        /// </summary>
        public double MoleDensity
        {
            get
            {
                // At 1 kg/m3 this gives about 55.51 mol/m3.
                return MassDensity / MolecularWeight;
            }
        }

        /// <summary>
        /// Gets the mole enthalpy in J/mol
        /// </summary>
        public double MoleEnthalpy
        {
            get
            {
                // Multiplying J/kg by kg/mol gives J/mol; 2.8e6 J/kg becomes about 50443 J/mol.
                return MassEnthalpy * MolecularWeight;
            }
        }

        /// <summary>
        /// Gets the mole entropy in J/mol-K
        /// </summary>
        public double MoleEntropy
        {
            get
            {
                return MassEntropy * MolecularWeight;
            }
        }

        /// <summary>
        /// Gets the mole internal energy in J/mol
        /// </summary>
        public double MoleInternalEnergy
        {
            get
            {
                return MassInternalEnergy * MolecularWeight;
            }
        }

        /// <summary>
        /// Gets the mole isobaric heat capacity in J/mol-K
        /// </summary>
        public double MoleIsobaricHeatCapacity
        {
            get
            {
                return MassIsobaricHeatCapacity * MolecularWeight;
            }
        }

        /// <summary>
        /// Gets the mole isochloric heat capacity in J/mol-K
        /// </summary>
        public double MoleIsochoricHeatCapacity
        {
            get
            {
                return MassIsochoricHeatCapacity * MolecularWeight;
            }
        }

        /// <summary>
        /// Gets the pressure in Pa
        /// </summary>
        public double Pressure { get; private set; }

        /// <summary>
        /// Gets the specific volume in m3/kg
        /// </summary>
        public double SpecificVolume
        {
            get
            {
                return Region2.GetSpecificVolume(Pressure, Temperature);
            }
        }

        /// <summary>
        /// Gets the speed of sound in m/s
        /// </summary>
        public double SpeedOfSound
        {
            get
            {
                return Region2.GetSpeedOfSound(Pressure, Temperature);
            }
        }
        /// <summary>
        /// Gets the temperature in K
        /// </summary>
        public double Temperature { get; private set; }

        /// <summary>
        /// Gets the thermal conductivity in W/m-K
        /// </summary>
        public double ThermalConductivity
        {
            get
            {
                // The conductivity correlation needs density, both heat capacities, the pressure
                // derivative of density and the viscosity, so each getter here evaluates its own
                // Region2 equation again.
                double drhodP = Region2.GetdRhodP(Pressure, Temperature);
                return IAPWS_IF97.ThermalConductivity.GetThermalConductivity(MassDensity, Temperature, MassIsobaricHeatCapacity, MassIsochoricHeatCapacity, drhodP, Viscosity);
            }
        }

        /// <summary>
        /// Gets the thermal expansion coefficient in m3/m3-K
        /// </summary>
        public double ThermalExpansionCoefficient
        {
            get
            {
                return Region2.GetThermalExpansionCoefficient(Pressure, Temperature);
            }
        }

        /// <summary>
        /// Gets the viscosity in Pa-s or N-s/m2
        /// </summary>
        public double Viscosity
        {
            get
            {
                // This repeats the MassDensity calculation inline; both give the reciprocal of the
                // same specific volume.
                double density = 1/SpecificVolume;
                return IAPWS_IF97.Viscosity.GetViscosity(density, Temperature);
            }
        }
        /// <summary>
        /// Gets the mass fraction of the stream/phase
        /// </summary>
        public double MassFraction { get; private set; }

        /// <summary>
        /// Gets the mole fraction of the stream/phase
        /// </summary>
        public double MoleFraction { get; private set; }
        #endregion Public Properties
    }
}
