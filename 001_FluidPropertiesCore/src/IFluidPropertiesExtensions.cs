/*
 * Wraps any IFluidProperties in a CachingFluidProperties, which reads MolecularWeight and Phases
 * at construction.
 */
namespace FluidPropertiesCore
{
	public static class IFluidPropertiesExtensions
	{
		public static CachingFluidProperties ToCachingProperties(
			this IFluidProperties value
		) {
			return new CachingFluidProperties(value);
		}
	}
}
