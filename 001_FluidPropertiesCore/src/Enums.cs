/*
 * Status codes for sorted-list searches and the kinds of phase a fluid state can be in.
 */
namespace FluidPropertiesCore
{
	public enum IndexStatus
	{
		ExactMatch,
		Success,
		Failure
	}

	public enum PhaseType
	{
		Liquid,
		Vapour,
		Supercritical,
		SupercriticalPressure,
		SupercriticalTemperature
	}
}
