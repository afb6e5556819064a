/*
 * Contract for objects that report which PhaseType they represent.
 */
namespace FluidPropertiesCore
{
	public interface IPhase
	{
		PhaseType PhaseType { get; }
	}
}
