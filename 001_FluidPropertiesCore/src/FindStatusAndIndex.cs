/*
 * Pairs a search status with the index found; the sorted-list searches use index -1 with Failure.
 */
using System;

namespace FluidPropertiesCore
{
	public struct FindStatusAndIndex<T>
	{
		public FindStatusAndIndex(IndexStatus status, T index)
		{
			this.Status = status;
			this.Index = index;
		}

		public T Index { get; private set; }
		public IndexStatus Status { get; private set; }
	}
}
