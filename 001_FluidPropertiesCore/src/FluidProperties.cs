/*
 * Computes mixture properties from an array of phases. Molar quantities are mole-fraction-weighted
 * sums over the phases, each computed once and cached behind a flag. Mass quantities, specific
 * volume and molar volume are recomputed on every read from those cached molar values and the
 * mixture molecular weight. Pressure and temperature are copied from the first phase in the
 * constructor. The critical, latent-heat, derivative and surface-tension properties keep their NaN
 * initialisers.
 */
using System;
using System.Linq;

namespace FluidPropertiesCore
{
	public class FluidProperties : IFluidProperties
	{
		private bool _calculateMolecularWeight = true;

		private bool _calculateMoleDensity = true;

		private bool _calculateMoleEnthalpy = true;

		private bool _calculateMoleEntropy = true;

		private bool _calculateMoleInternalEnergy = true;

		private bool _calculateMoleLatentHeat = true;

		private double _molecularWeight = double.NaN;

		private double _moleDensity = double.NaN;

		private double _moleEnthalpy = double.NaN;

		private double _moleEntropy = double.NaN;

		private double _moleInternalEnergy = double.NaN;

		private double _moleLatentHeat = double.NaN;

		public double CriticalPressure { get; } = double.NaN;

		public double CriticalTemperature { get; } = double.NaN;

		public double MassLatentHeat { get; } = double.NaN;

		public double MassVapourFractionEnthalpyDerivative { get; } = double.NaN;

		public double MassVapourFractionTemperatureDerivative { get; } = double.NaN;

		public double Pressure { get; } = double.NaN;

		public double SurfaceTension { get; } = double.NaN;

		public double Temperature { get; } = double.NaN;

		/// <summary>
		/// Throws on an empty array; a null array throws when Length is read.
		/// </summary>
		public FluidProperties(IPhaseProperties[] phases)
		{
			if (phases.Length < 1)
			{
				throw new Exception("No phases = no properties.... clearly this is a mistake!");
			}
			Phases = phases;
			// Only the first phase supplies pressure and temperature; the other phases are not
			// checked against it.
			Pressure = phases[0].Pressure;
			Temperature = phases[0].Temperature;
		}

		public double MassDensity
		{
			get
			{
				// Not cached itself, but both factors are, so each read costs one multiplication.
				return MoleDensity * MolecularWeight;
			}
		}

		public double MassEnthalpy
		{
			get
			{
				return MoleEnthalpy / MolecularWeight;
			}
		}

		public double MassEntropy
		{
			get
			{
				return MoleEntropy / MolecularWeight;
			}
		}

		public double MassInternalEnergy
		{
			get
			{

				return MoleInternalEnergy / MolecularWeight;
			}
		}

		public double MolarVolume
		{
			get
			{
				return 1.0 / MoleDensity;
			}
		}

		public double MolecularWeight
		{
			get
			{
				if (_calculateMolecularWeight)
				{
					// Mixture MW = Σ xᵢ·Mᵢ, e.g. fractions 0.25 and 0.75 with weights 18 and 44
					// give 4.5 + 33 = 37.5. The fractions are used as given, without normalising.
					_molecularWeight = Phases.Sum(x => x.MoleFraction * x.MolecularWeight);
					_calculateMolecularWeight = false;
				}
				return _molecularWeight;
			}
		}

		public double MoleDensity
		{
			get
			{
				if (_calculateMoleDensity)
				{
					// Averages the phases by summing their mole fractions over their mole
					// densities (the mixture molar volume) and inverting the sum.
					_moleDensity = 1.0 / Phases.Sum(x => x.MoleFraction / x.MoleDensity);
					_calculateMoleDensity = false;
				}
				return _moleDensity;
			}
		}

		public double MoleEnthalpy
		{
			get
			{
				if (_calculateMoleEnthalpy)
				{
					// Mole-fraction-weighted sum of phase molar enthalpies; MassEnthalpy divides
					// this by the mixture molecular weight.
					_moleEnthalpy = Phases.Sum(x => x.MoleFraction * x.MoleEnthalpy);
					_calculateMoleEnthalpy = false;
				}
				return _moleEnthalpy;
			}
		}

		public double MoleEntropy
		{
			get
			{
				if (_calculateMoleEntropy)
				{
					_moleEntropy = Phases.Sum(x => x.MoleFraction * x.MoleEntropy);
					_calculateMoleEntropy = false;
				}
				return _moleEntropy;
			}
		}

		public double MoleInternalEnergy
		{
			get
			{
				if (_calculateMoleInternalEnergy)
				{
					_moleInternalEnergy = Phases.Sum(x => x.MoleFraction * x.MoleInternalEnergy);
					_calculateMoleInternalEnergy = false;
				}
				return _moleInternalEnergy;
			}
		}

		public double MoleLatentHeat
		{
			get
			{
				if (_calculateMoleLatentHeat)
				{
					_calculateMoleLatentHeat = false;
				}
				return _moleLatentHeat;
			}
		}

		public IPhaseProperties[] Phases { get; }

		public double SpecificVolume
		{
			get
			{
				// Uses cached MoleDensity and MolecularWeight through MassDensity, so v = 1 /
				// (mole density × MW).
				return 1.0 / MassDensity;
			}
		}
	}
}
