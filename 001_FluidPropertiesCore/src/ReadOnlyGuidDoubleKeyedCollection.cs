/*
 * Collection of ReadOnlyGuidDoubleItem reachable by position or by each item's Guid Key; keys must
 * be unique.
 */
using System;
using System.Collections.ObjectModel;

namespace FluidPropertiesCore
{
	public class ReadOnlyGuidDoubleKeyedCollection : KeyedCollection<Guid, ReadOnlyGuidDoubleItem>
	{
		public ReadOnlyGuidDoubleKeyedCollection() : base()
		{
		}
		protected override Guid GetKeyForItem(ReadOnlyGuidDoubleItem item)
		{
			return item.Key;
		}
	}
}
