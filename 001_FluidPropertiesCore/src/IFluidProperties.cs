/*
 * Contract for bulk fluid properties, implemented by FluidProperties, which mixes phases, and by
 * CachingFluidProperties, which memoises another instance. Mass and mole forms of each quantity
 * sit side by side, and Phases exposes the per-phase values behind them.
 */
namespace FluidPropertiesCore
{
	public interface IFluidProperties
	{
		double CriticalPressure { get; }
		double CriticalTemperature { get; }
		double MassDensity { get; }
		double MassEnthalpy { get; }
		double MassEntropy { get; }
		double MassInternalEnergy { get; }
		double MassLatentHeat { get; }
		double MassVapourFractionEnthalpyDerivative { get; }
		double MassVapourFractionTemperatureDerivative { get; }
		double MolarVolume { get; }
		double MolecularWeight { get; }
		double MoleDensity { get; }
		double MoleEnthalpy { get; }
		double MoleEntropy { get; }
		double MoleInternalEnergy { get; }
		double MoleLatentHeat { get; }
		IPhaseProperties[] Phases { get; }
		double Pressure { get; }
		double SpecificVolume { get; }
		double SurfaceTension { get; }
		double Temperature { get; }
	}
}
