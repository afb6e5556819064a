using FluidPropertiesCore;

namespace IAPWS_IF97
{
    /// <summary>
    /// Gets the thermodynamic properties in Region 5 of Water and Steam IAPWS-IF97
    /// </summary>
    public class Region5Properties : IPhaseProperties
    {
        /// <summary>
        /// Gets the mass fraction of water
        /// </summary>
        /// <value>1.0</value>
        public double MassFraction { get; } = 1.0;

        /// <summary>
        /// Gets the molecular weight of water
        /// </summary>
        /// <value>0.01801528</value>
        public double MolecularWeight { get; } = CommonParameters.MolecularWeight;

        /// <summary>
        /// Gets the mole fraction
        /// </summary>
        /// <value>1.0</value>
        public double MoleFraction { get; } = 1.0;

        /// <summary>
        /// Initializes a new instance of the Region5 class using the pressure and temperature to create the thermodynamic properties
        /// </summary>
        /// <param name="pressure">
        ///   <para>bar</para>
        /// </param>
        /// <param name="temperature">
        ///   <para>K</para>
        /// </param>
        public Region5Properties(double pressure, double temperature)
        {
            // Pressure and temperature are stored as given; no check here keeps them inside the
            // Region 5 bounds, so callers must pass a state that belongs to this region.
            Pressure = pressure;
            Temperature = temperature;
        }

        /// <summary>
        /// Gets the mass density
        /// </summary>
        /// <value>
        ///   <para>kg/m3</para>
        /// </value>
        public double MassDensity
        {
            // Density is the reciprocal of the Region 5 specific volume at the stored pressure and
            // temperature, so it is recomputed on every read rather than cached.
            get { return 1.0 / Region5.GetSpecificVolume(Pressure, Temperature); }
        }
        
        /// <summary>
        /// Gets the mass enthalpy
        /// </summary>
        /// <value>
        ///   <para>kJ/kg</para>
        /// </value>
        public double MassEnthalpy
        {
            // Each mass property is evaluated from pressure and temperature on every access, so
            // reading several of them repeats the Region 5 work.
            get { return Region5.GetMassEnthalpy(Pressure, Temperature); }
        }

        /// <summary>
        /// Gets the mass entropy
        /// </summary>
        /// <value>
        ///   <para>kJ/kg-K</para>
        /// </value>
        public double MassEntropy
        {
            get { return Region5.GetMassEntropy(Pressure, Temperature); }
        }
        
        /// <summary>
        /// Gets the mass internal energy
        /// </summary>
        /// <value>
        ///   <para>kJ</para>
        /// </value>
        public double MassInternalEnergy
        {
            get { return Region5.GetMassInternalEnergy(Pressure, Temperature); }
        }
        
        /// <summary>
        /// Gets the mass isobaric heat capacity
        /// </summary>
        /// <value>
        ///   <para>kJ/kg-K</para>
        /// </value>
        public double MassIsobaricHeatCapacity
        {
            get { return Region5.GetMassIsobaricHeatCapacity(Pressure, Temperature); }
        }
        
        /// <summary>
        /// Gets the mass isochoric heat capacity
        /// </summary>
        /// <value>
        ///   <para>kJ/kg-K</para>
        /// </value>
        public double MassIsochoricHeatCapacity
        {
            get { return Region5.GetMassIsochoricHeatCapacity(Pressure, Temperature); }
        }
        
        /// <summary>
        /// Gets the molar volume
        /// </summary>
        /// <value>m3/kg-mol</value>
        public double MolarVolume
        {
            // Molar volume is the molecular weight over mass density. With 0.01801528 and a
            // density of 0.5, it gives about 0.036.
            get { return MolecularWeight / MassDensity; }
        }
        
        /// <summary>
        /// Gets the mole density in kg-mol/m3
        /// </summary>
        public double MoleDensity
        {
            // Mole density divides by the same molecular weight, so MoleDensity times MolarVolume
            // is always 1.
            get { return MassDensity / MolecularWeight; }
        }
        
        /// <summary>
        /// Gets the mole enthalpy in kJ/kg-mol
        /// </summary>
        public double MoleEnthalpy
        {
            // Every molar property below is the mass value scaled by MolecularWeight. Changing
            // that constant shifts all of them together.
            get { return MassEnthalpy * MolecularWeight; }
        }
        
        /// <summary>
        /// Gets the mole entropy in kJ/kg-mol
        /// </summary>
        public double MoleEntropy
        {
            get { return MassEntropy * MolecularWeight; }
        }
        
        /// <summary>
        /// Gets the mole internal energy in kJ/kg-mol
        /// </summary>
        public double MoleInternalEnergy
        {
            get { return MassInternalEnergy * MolecularWeight; }
        }
        
        /// <summary>
        /// Gets the mole isobaric heat capacity in kJ-kg-mol-K
        /// </summary>
        public double MoleIsobaricHeatCapacity
        {
            get { return MassIsobaricHeatCapacity * MolecularWeight; }
        }
        
        /// <summary>
        /// Gets the mole isochoric heat capacity in kJ/kg-mol-K
        /// </summary>
        public double MoleIsochoricHeatCapacity
        {
            get { return MassIsochoricHeatCapacity * MolecularWeight; }
        }
        
        /// <summary>
        /// Gets the pressure in bar
        /// </summary>
        public double Pressure { get; private set; }
        
        /// <summary>
        /// Gets the specific volume in m3/kg
        /// </summary>
        public double SpecificVolume
        {
            // SpecificVolume and MassDensity both call GetSpecificVolume, so each stays the
            // reciprocal of the other.
            get { return Region5.GetSpecificVolume(Pressure, Temperature); }
        }
        
        /// <summary>
        /// Gets the speed of sound in m/sec
        /// </summary>
        public double SpeedOfSound { get { return Region5.GetSpeedOfSound(Pressure, Temperature); } }
        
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
                // Conductivity here leaves out the critical enhancement term. Only density and
                // temperature are passed, so no heat capacities or viscosity are needed.
                return IAPWS_IF97.ThermalConductivity.GetThermalConductivityNoCriticalCorrection(MassDensity, Temperature);
            }
        }
        
        /// <summary>
        /// Gets the thermal expansion coefficient in 1/K
        /// </summary>
        public double ThermalExpansionCoefficient
        {
            get { return Region5.GetThermalExpansionCoefficient(Pressure, Temperature); }
        }
        
        /// <summary>
        /// Gets the viscosity in Pa.sec
        /// </summary>
        public double Viscosity
        {
            // Viscosity takes density as 1 / SpecificVolume, which is the same value MassDensity
            // returns.
            get { return IAPWS_IF97.Viscosity.GetViscosity(1.0 / SpecificVolume, Temperature); }
        }
    }
}
