/*
 * Contract for per-phase properties. FluidProperties sums values from this contract weighted by
 * MoleFraction, and CachingPhaseProperties memoises them. Besides the thermodynamic values, it
 * carries transport values and the phase's MassFraction and MoleFraction within the fluid.
 */
namespace FluidPropertiesCore
{
	public interface IPhaseProperties
	{
		double MassDensity { get; }
		double MassEnthalpy { get; }
		double MassEntropy { get; }
		double MassFraction { get; }
		double MassInternalEnergy { get; }
		double MassIsobaricHeatCapacity { get; }
		double MassIsochoricHeatCapacity { get; }
		double MolarVolume { get; }
		double MolecularWeight { get; }
		double MoleDensity { get; }
		double MoleEnthalpy { get; }
		double MoleEntropy { get; }
		double MoleFraction { get; }
		double MoleInternalEnergy { get; }
		double MoleIsobaricHeatCapacity { get; }
		double MoleIsochoricHeatCapacity { get; }
		double Pressure { get; }
		double SpecificVolume { get; }
		double SpeedOfSound { get; }
		double Temperature { get; }
		double ThermalConductivity { get; }
		double ThermalExpansionCoefficient { get; }
		double Viscosity { get; }
	}
}
