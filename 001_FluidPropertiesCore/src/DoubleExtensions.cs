/*
 * Adds integer powers of doubles, computed by repeated squaring, and an atomic add for a shared
 * double field using a compare-and-swap retry loop.
 */
using System.Runtime.CompilerServices;
using System.Threading;

namespace FluidPropertiesCore
{
	public static class DoubleExtensions
	{
		[MethodImpl(MethodImplOptions.AggressiveInlining)]
		private static double PositiveExponentPower(double value, int exponent)
		{
			if (exponent == 1)
			{
				return value;
			}
			if (exponent % 2 == 0)
			{
				return PositiveExponentPower(value * value, exponent / 2);
			}

			return value * PositiveExponentPower(value * value, exponent / 2);
		}

		[MethodImpl(MethodImplOptions.AggressiveInlining)]
		public static double AtomicAdd(ref double location1, double value)
		{
			double current;
			double final;
			double initial = location1;
			do
			{
				current = initial;
				final = current + value;
				initial = Interlocked.CompareExchange(ref location1, final, current);
			} while (System.BitConverter.DoubleToInt64Bits(initial) != System.BitConverter.DoubleToInt64Bits(current));
			return final;
		}

		[MethodImpl(MethodImplOptions.AggressiveInlining)]
		public static double Power(this double value, int exponent)
		{
			if (exponent > 0)
			{
				return PositiveExponentPower(value, exponent);
			}

			if (exponent == 0)
			{
				return 1.0;
			}
			return 1.0 / PositiveExponentPower(value, -exponent);
		}
	}
}
