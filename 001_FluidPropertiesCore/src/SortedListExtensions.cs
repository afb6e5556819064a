/*
 * Binary searches over an ascending sorted IList. One finds the smallest index whose element is ≥
 * the key, the other the largest index whose element is ≤ the key. Each reports ExactMatch,
 * Success, or Failure with index -1. Both check the two ends first, then bisect while the key lies
 * strictly between the elements at left and right. The SortedList variants map the found index to
 * its value.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace FluidPropertiesCore
{
	public static class SortedListExtensions
	{
		/// <summary>
		/// Example: for [1, 3, 5, 7] and key 4, mid 1 (3 &lt; 4) moves left to 1, then mid 2 (5
		/// &gt; 4) moves right to 2, giving Success at index 2. A key above the last element fails;
		/// with duplicates, ExactMatch may return any equal index.
		/// </summary>
		public static FindStatusAndIndex<int> FindFirstIndexGreaterThanOrEqualTo<T>(this IList<T> sortedCollection, T key) where T : IComparable<T>
		{
			if (sortedCollection.Count < 1)
			{
				return new FindStatusAndIndex<int>(IndexStatus.Failure, -1);
			}
			var left = 0;
			var right = sortedCollection.Count - 1;
			var result = sortedCollection[right].CompareTo(key);
			if (result < 0)
			{
				return new FindStatusAndIndex<int>(IndexStatus.Failure, -1);
			}

			if (result == 0)
			{
				return new FindStatusAndIndex<int>(IndexStatus.ExactMatch, right);
			}

			result = sortedCollection[left].CompareTo(key);
			if (result > 0)
			{
				return new FindStatusAndIndex<int>(IndexStatus.Success, left);
			}
			if (result == 0)
			{
				return new FindStatusAndIndex<int>(IndexStatus.ExactMatch, left);
			}

			// Holds list[left] < key < list[right]; when they are adjacent, right is the first
			// element above the key.
			while (right - left != 1)
			{
				var midPoint = (left + right) / 2;
				var result2 = sortedCollection[midPoint].CompareTo(key);
				if (result2 == 0)
				{
					return new FindStatusAndIndex<int>(IndexStatus.ExactMatch, midPoint);
				}

				if (result2 > 0)
				{
					right = midPoint;
				}
				else
				{
					left = midPoint;
				}
			}
			return new FindStatusAndIndex<int>(IndexStatus.Success, right);
		}

		/// <summary>
		/// Returns the largest index whose element is ≤ the key. For [1, 3, 5, 7] and key 4 the
		/// result is Success at index 1. A key above 7 gives Success at index 3, and a key below 1
		/// gives Failure.
		/// </summary>
		public static FindStatusAndIndex<int> FindFirstIndexLowerThanOrEqualTo<T>(
			this IList<T> sortedCollection,
			T key
		) where T : IComparable<T> {
			if (sortedCollection.Count < 1) {
				return new FindStatusAndIndex<int>(IndexStatus.Failure, -1);
			}
			var left = 0;
			var right = sortedCollection.Count - 1;
			var result = sortedCollection[left].CompareTo(key);
			if (result > 0) {
				return new FindStatusAndIndex<int>(IndexStatus.Failure, -1);
			}

			if (result == 0) {
				return new FindStatusAndIndex<int>(IndexStatus.ExactMatch, left);
			}

			result = sortedCollection[right].CompareTo(key);
			if (result < 0) {
				return new FindStatusAndIndex<int>(IndexStatus.Success, right);
			}
			if (result == 0) {
				return new FindStatusAndIndex<int>(IndexStatus.ExactMatch, right);
			}

			while (right - left != 1) {
				var midPoint = (left + right) / 2;
				var result2 = sortedCollection[midPoint].CompareTo(key);
				if (result2 == 0) {
					return new FindStatusAndIndex<int>(IndexStatus.ExactMatch, midPoint);
				}

				if (result2 > 0) {
					right = midPoint;
				} else {
					left = midPoint;
				}
			}
			// The loop has ended with list[left] < key < list[right] and the two adjacent, so left
			// is the answer.
			return new FindStatusAndIndex<int>(IndexStatus.Success, left);
		}

		/// <summary>
		/// Returns default(U) on Failure, which cannot be told apart from a stored default value.
		/// </summary>
		public static U FindFirstItemGreaterThanOrEqualTo<T, U>(this SortedList<T, U> sortedList, T key) where T : IComparable<T>
		{
			var result = sortedList.Keys.FindFirstIndexGreaterThanOrEqualTo(key);
			if (result.Status == IndexStatus.Failure)
			{
				return default(U);
			}
			return sortedList.Values[result.Index];
		}

		/// <summary>
		/// Searches the Keys list, then returns the value at the same index; returns default(U)
		/// when every key exceeds the search key.
		/// </summary>
		public static U FindFirstItemLowerThanOrEqualTo<T, U>(
			this SortedList<T, U> sortedList,
			T key
		) where T : IComparable<T> {
			var result = sortedList.Keys.FindFirstIndexLowerThanOrEqualTo(key);
			if (result.Status == IndexStatus.Failure) {
				return default(U);
			}
			return sortedList.Values[result.Index];
		}
	}
}
