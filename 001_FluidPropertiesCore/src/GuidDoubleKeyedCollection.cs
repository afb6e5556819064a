/*
 * Collection of GuidDoubleItem reachable both by position and by each item's Guid Key; keys must
 * be unique.
 */
using System;
using System.Collections.ObjectModel;

namespace FluidPropertiesCore
{
	public class GuidDoubleKeyedCollection : KeyedCollection<Guid, GuidDoubleItem>
	{
		public GuidDoubleKeyedCollection() : base()
		{
		}
		protected override Guid GetKeyForItem(GuidDoubleItem item)
		{
			return item.Key;
		}

	}
}
