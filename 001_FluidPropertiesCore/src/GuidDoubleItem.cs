/*
 * Holds a double under a Guid key, in a settable form and a form fixed at construction; both
 * compare and hash by key alone, so items sharing a Guid but holding different values count as
 * equal.
 */
using System;

namespace FluidPropertiesCore
{
    public class GuidDoubleItem
    {
        public GuidDoubleItem(Guid guid)
        {
            Key = guid;
        }

        public Guid Key { get; }

        /// <summary>
        /// Changing Value leaves equality and hash untouched, so an item stays findable in hashed
        /// collections.
        /// </summary>
        public double Value { get; set; }


        public static bool operator !=(GuidDoubleItem itemA, GuidDoubleItem itemB)
        {
            return !(itemA == itemB);
        }

        public static bool operator ==(GuidDoubleItem itemA, GuidDoubleItem itemB)
        {
            // Catches the same instance and both-null; the object casts keep this from recursing
            // into the operator.
            if ((object)itemA == (object)itemB)
            {
                return true;
            }

            // A null right side reaches Equals, whose type test returns false.
            if ((object)itemA == null)
            {
                return false;
            }

            return itemA.Equals(itemB);
        }

        public override bool Equals(object obj)
        {
            if (!(obj is GuidDoubleItem value))
            {
                return false;
            }

            // Values are ignored: equal keys holding 1.0 and 2.0 still match.
            return Key == value.Key;
        }

        public override int GetHashCode()
        {
            return Key.GetHashCode();
        }
    }

    public class ReadOnlyGuidDoubleItem
    {
        public ReadOnlyGuidDoubleItem(Guid guid, double value)
        {
            Key = guid;
            Value = value;
        }

        public Guid Key { get; }

        public double Value { get; }
        public static bool operator !=(ReadOnlyGuidDoubleItem itemA, ReadOnlyGuidDoubleItem itemB)
        {
            return !(itemA == itemB);
        }

        public static bool operator ==(ReadOnlyGuidDoubleItem itemA, ReadOnlyGuidDoubleItem itemB)
        {
            if ((object)itemA == (object)itemB)
            {
                return true;
            }

            if ((object)itemA == null)
            {
                return false;
            }

            return itemA.Equals(itemB);
        }

        public override bool Equals(object obj)
        {
            // A GuidDoubleItem with the same key fails this type test, so it is unequal.
            if (!(obj is ReadOnlyGuidDoubleItem value))
            {
                return false;
            }

            return Key == value.Key;
        }

        public override int GetHashCode()
        {
            return Key.GetHashCode();
        }
    }
}
