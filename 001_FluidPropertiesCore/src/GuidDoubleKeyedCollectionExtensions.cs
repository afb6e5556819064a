/*
 * Scales every item's Value in place by one factor, walking the collection by position so keys are
 * untouched.
 */
namespace FluidPropertiesCore
{
	public static class GuidDoubleKeyedCollectionExtensions
	{

		public static void MultiplyAll(this GuidDoubleKeyedCollection sourceCollection, double factor)
		{
			int count = sourceCollection.Count;
			for (int i = 0; i < count; i++)
			{
				sourceCollection[i].Value *= factor;
			}
		}
	}
}
