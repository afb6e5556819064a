/*
 * Entry points that return a fluid state. Two take pressure alone, for bubble and dew states. The
 * others take pressure plus enthalpy, mass enthalpy, temperature, vapour fraction or vapour mass
 * fraction.
 */
namespace FluidPropertiesCore
{
	public interface IPropertyCalculator
	{
		IFluidProperties GetBubblePressure(double pressure);
		IFluidProperties GetDewPressure(double pressure);
		IFluidProperties GetPressureEnthalpy(double pressure, double enthalpy);
		IFluidProperties GetPressureMassEnthalpy(double pressure, double massEnthalpy);
		IFluidProperties GetPressureTemperature(double pressure, double temperature);
		IFluidProperties GetPressureVapourFraction(double pressure, double vapourFraction);
		IFluidProperties GetPressureVapourMassFraction(double pressure, double vapourMassFraction);
	}
}
