/*
 * Unit tests for the core fluid-property library: mixing phases into a FluidProperties by mole
 * fraction, caching wrappers, binary searches on sorted lists, Guid-keyed collections, Power and
 * AtomicAdd. The private Phase class returns fixed or set values and counts its reads, so the
 * caching test can show that repeated getters never reach the source again. Mixture builds the
 * two-phase fluid whose mixed values the first test derives by hand.
 */
using System;
using System.Collections.Generic;
using FluidPropertiesCore;
using Xunit;

namespace FluidPropertiesCore.Tests
{
	public class FluidPropertiesCoreTests
	{
		// A phase whose values are set by the test and whose reads are counted.
		private class Phase : IPhaseProperties
		{
			/// <summary>
			/// Only getters that go through Read are counted. MolecularWeight, MoleFraction,
			/// MassFraction, Pressure and Temperature return without counting, so the caching
			/// test's totals leave them out.
			/// </summary>
			public int Reads;
			private double Read(double value) { Reads++; return value; }
			public double MoleFractionValue, MolecularWeightValue, MoleDensityValue, MoleEnthalpyValue, SpecificVolumeValue;
			public double MassDensity => Read(MoleDensityValue * MolecularWeightValue);
			public double MassEnthalpy => Read(MoleEnthalpyValue / MolecularWeightValue);
			public double MassEntropy => Read(1.0);
			public double MassFraction => 0.5;
			public double MassInternalEnergy => Read(2.0);
			public double MassIsobaricHeatCapacity => Read(3.0);
			public double MassIsochoricHeatCapacity => Read(4.0);
			public double MolarVolume => Read(1.0 / MoleDensityValue);
			public double MolecularWeight => MolecularWeightValue;
			public double MoleDensity => Read(MoleDensityValue);
			public double MoleEnthalpy => Read(MoleEnthalpyValue);
			public double MoleEntropy => Read(5.0);
			public double MoleFraction => MoleFractionValue;
			public double MoleInternalEnergy => Read(6.0);
			public double MoleIsobaricHeatCapacity => Read(7.0);
			public double MoleIsochoricHeatCapacity => Read(8.0);
			public double Pressure => 101325.0;
			public double SpecificVolume => Read(SpecificVolumeValue);
			public double SpeedOfSound => Read(9.0);
			public double Temperature => 300.0;
			public double ThermalConductivity => Read(10.0);
			public double ThermalExpansionCoefficient => Read(11.0);
			public double Viscosity => Read(12.0);
		}

		private static FluidProperties Mixture() => new FluidProperties(new IPhaseProperties[]
		{
			new Phase { MoleFractionValue = 0.25, MolecularWeightValue = 18.0, MoleDensityValue = 50.0, MoleEnthalpyValue = 1000.0, SpecificVolumeValue = 0.001 },
			new Phase { MoleFractionValue = 0.75, MolecularWeightValue = 44.0, MoleDensityValue = 2.0, MoleEnthalpyValue = 3000.0, SpecificVolumeValue = 0.5 },
		});

		[Fact]
		public void PhasesAreMixedByMoleFraction()
		{
			var fluid = Mixture();
			// These are mole-fraction averages: molecular weight is 4.5 + 33 = 37.5 and mole
			// enthalpy is 250 + 2250 = 2500, so mass enthalpy is 2500 / 37.5 ≈ 66.67.
			Assert.Equal(0.25 * 18.0 + 0.75 * 44.0, fluid.MolecularWeight, 10);
			Assert.Equal(0.25 * 1000.0 + 0.75 * 3000.0, fluid.MoleEnthalpy, 10);
			Assert.Equal(fluid.MoleEnthalpy / fluid.MolecularWeight, fluid.MassEnthalpy, 10);
			// Molar volumes are averaged, not densities: 0.25 / 50 + 0.75 / 2 = 0.38, so mole
			// density ≈ 2.632 and mass density ≈ 2.632 × 37.5 ≈ 98.68. The phases' own
			// SpecificVolume values play no part.
			var moleDensity = 1.0 / (0.25 / 50.0 + 0.75 / 2.0);
			Assert.Equal(moleDensity, fluid.MoleDensity, 10);
			Assert.Equal(1.0 / moleDensity, fluid.MolarVolume, 10);
			Assert.Equal(moleDensity * fluid.MolecularWeight, fluid.MassDensity, 10);
			Assert.Equal(1.0 / fluid.MassDensity, fluid.SpecificVolume, 10);
			Assert.Equal(101325.0, fluid.Pressure);
			Assert.Equal(300.0, fluid.Temperature);
		}

		[Fact]
		public void MixingNoPhasesThrows()
		{
			// Assert.Throws matches the exact type, so an empty phase array must make the
			// constructor throw Exception itself, not a subclass.
			Assert.Throws<Exception>(() => new FluidProperties(new IPhaseProperties[0]));
		}

		[Fact]
		public void CachingReadsEachValueFromTheSourceOnce()
		{
			var phase = new Phase { MoleFractionValue = 1.0, MolecularWeightValue = 18.0, MoleDensityValue = 50.0, MoleEnthalpyValue = 1800.0, SpecificVolumeValue = 0.001 };
			var cached = new FluidProperties(new IPhaseProperties[] { phase }).ToCachingProperties();
			var cachedPhase = cached.Phases[0];
			// The expected values come from MoleEnthalpy, SpecificVolume and MolecularWeight: 1800
			// / 18 = 100, 1 / 0.001 = 1000, 1000 / 18 ≈ 55.6 and 0.001 × 18 = 0.018. They do not
			// come from the source phase's own MassDensity (50 × 18 = 900) or MolarVolume (1 / 50
			// = 0.02).
			Assert.Equal(100.0, cachedPhase.MassEnthalpy, 10);
			Assert.Equal(1800.0, cachedPhase.MoleEnthalpy, 10);
			Assert.Equal(1000.0, cachedPhase.MassDensity, 10);
			Assert.Equal(1000.0 / 18.0, cachedPhase.MoleDensity, 10);
			Assert.Equal(0.018, cachedPhase.MolarVolume, 10);
			// This snapshot is taken after the first round of reads. Repeating the same getters
			// must not raise it, so the second round has to be served from the cache.
			var reads = phase.Reads;
			Assert.Equal(100.0, cachedPhase.MassEnthalpy, 10);
			Assert.Equal(1000.0, cachedPhase.MassDensity, 10);
			Assert.Equal(reads, phase.Reads);

			// With one phase at mole fraction 1, the fluid-level cache gives that phase's values,
			// and the same read-count check then covers it.
			Assert.Equal(1800.0, cached.MoleEnthalpy, 10);
			Assert.Equal(100.0, cached.MassEnthalpy, 10);
			reads = phase.Reads;
			Assert.Equal(100.0, cached.MassEnthalpy, 10);
			Assert.Equal(reads, phase.Reads);
		}

		[Fact]
		public void SortedListSearchesFindExactBracketingOrFailure()
		{
			// In the list 1, 3, 7, 9, the value 5 falls between 3 and 7, so greater-or-equal gives
			// index 2 and lower-or-equal gives index 1, both with Success. A value that is in the
			// list gives ExactMatch. A value past either end, or an empty list, gives Failure with
			// index -1.
			var list = new List<int> { 1, 3, 7, 9 };
			AssertFound(IndexStatus.Success, 2, list.FindFirstIndexGreaterThanOrEqualTo(5));
			AssertFound(IndexStatus.Success, 1, list.FindFirstIndexLowerThanOrEqualTo(5));
			AssertFound(IndexStatus.ExactMatch, 2, list.FindFirstIndexGreaterThanOrEqualTo(7));
			AssertFound(IndexStatus.ExactMatch, 1, list.FindFirstIndexLowerThanOrEqualTo(3));
			AssertFound(IndexStatus.Success, 0, list.FindFirstIndexGreaterThanOrEqualTo(0));
			AssertFound(IndexStatus.Success, 3, list.FindFirstIndexLowerThanOrEqualTo(10));
			AssertFound(IndexStatus.Failure, -1, list.FindFirstIndexGreaterThanOrEqualTo(10));
			AssertFound(IndexStatus.Failure, -1, list.FindFirstIndexLowerThanOrEqualTo(0));
			AssertFound(IndexStatus.Failure, -1, new List<int>().FindFirstIndexGreaterThanOrEqualTo(1));

			var sorted = new SortedList<double, string> { { 1.0, "a" }, { 2.0, "b" }, { 4.0, "c" } };
			Assert.Equal("c", sorted.FindFirstItemGreaterThanOrEqualTo(3.0));
			Assert.Equal("b", sorted.FindFirstItemLowerThanOrEqualTo(3.0));
			Assert.Null(sorted.FindFirstItemGreaterThanOrEqualTo(5.0));
			Assert.Null(sorted.FindFirstItemLowerThanOrEqualTo(0.5));
		}

		private static void AssertFound(IndexStatus status, int index, FindStatusAndIndex<int> found)
		{
			Assert.Equal(status, found.Status);
			Assert.Equal(index, found.Index);
		}

		[Fact]
		public void GuidKeyedCollectionsFindScaleAndRejectDuplicates()
		{
			var a = Guid.NewGuid();
			var b = Guid.NewGuid();
			var values = new GuidDoubleKeyedCollection { new GuidDoubleItem(a) { Value = 2.0 }, new GuidDoubleItem(b) { Value = -3.0 } };
			values.MultiplyAll(1.5);
			Assert.Equal(3.0, values[a].Value);
			Assert.Equal(-4.5, values[b].Value);
			// A new item that carries only Guid a, with no value set, is expected to be found.
			Assert.Contains(new GuidDoubleItem(a), values);
			// Adding a second item under an existing Guid must throw ArgumentException, in both
			// the writable and the read-only collection.
			Assert.Throws<ArgumentException>(() => values.Add(new GuidDoubleItem(a)));

			var readOnly = new ReadOnlyGuidDoubleKeyedCollection { new ReadOnlyGuidDoubleItem(a, 7.0) };
			Assert.Equal(7.0, readOnly[a].Value);
			Assert.Throws<ArgumentException>(() => readOnly.Add(new ReadOnlyGuidDoubleItem(a, 8.0)));
			Assert.False(readOnly.Contains(b));
		}

		[Fact]
		public void PowerHandlesPositiveZeroAndNegativeExponents()
		{
			// The cases are a positive exponent, an odd exponent that keeps the negative sign, a
			// zero exponent giving 1 even for NaN, a negative exponent as a reciprocal (1 / 8 =
			// 0.125), and zero to a negative power giving 1 / 0 = +infinity.
			Assert.Equal(1024.0, 2.0.Power(10));
			Assert.Equal(-27.0, (-3.0).Power(3));
			Assert.Equal(1.0, double.NaN.Power(0));
			Assert.Equal(0.125, 2.0.Power(-3));
			Assert.Equal(double.PositiveInfinity, 0.0.Power(-2));
		}

		[Fact]
		public void AtomicAddAddsAndReturnsOnANotANumberTotal()
		{
			double total = 1.5;
			Assert.Equal(4.0, DoubleExtensions.AtomicAdd(ref total, 2.5));
			Assert.Equal(4.0, total);
			double notANumber = double.NaN;
			// NaN never equals itself, so an add loop that retries until a compare-exchange sees
			// the old value could spin forever. Running the call on a task with a 5000 ms wait
			// turns such a hang into a test failure.
			Assert.True(System.Threading.Tasks.Task.Run(() => DoubleExtensions.AtomicAdd(ref notANumber, 1.0)).Wait(5000), "AtomicAdd did not return");
			Assert.True(double.IsNaN(notANumber));
		}
	}
}
