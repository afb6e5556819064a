/*
 * Wraps another IFluidProperties and memoises its values, so each getter of the wrapped object
 * runs at most once per wrapper while it succeeds. Every cached quantity pairs a bool flag with a
 * NaN-initialised field, and the flag is cleared once the field is filled. Mass-based values are
 * fetched from the wrapped object. Molar values are derived from them using the molecular weight
 * captured in the constructor, and the densities and molar volume come from one specific-volume
 * fetch. The constructor also wraps each phase in a CachingPhaseProperties, so reads through
 * Phases are memoised too.
 */
namespace FluidPropertiesCore
{
	public class CachingFluidProperties : IFluidProperties
	{
		/// <summary>
		/// One wrapper per phase of the wrapped object, in the same order, built once in the
		/// constructor; Phases hands out this same array.
		/// </summary>
		private CachingPhaseProperties[] _cachingPhaseProperties;

		private IFluidProperties _properties;

		/// <summary>
		/// Each flag is true until its value has been fetched; shared private helpers fill the mass
		/// and mole fields of a pair together.
		/// </summary>
		private bool _calculateCriticalPressure = true;

		private bool _calculateCriticalTemperature = true;

		private bool _calculateEnthalpy = true;

		private bool _calculateEntropy = true;

		private bool _calculateInternalEnergy = true;

		private bool _calculateLatentHeat = true;

		private bool _calculatePressure = true;

		private bool _calculateSpecificVolume = true;

		private bool _calculateSurfaceTension = true;

		private bool _calculateTemperature = true;

		private bool _calculateVapourFractionEnthalpyDerivative = true;

		private bool _calculateVapourFractionTemperatureDerivative = true;

		/// <summary>
		/// NaN until the first read of the matching property.
		/// </summary>
		private double _criticalPressure = double.NaN;

		private double _criticalTemperature = double.NaN;

		private double _massDensity = double.NaN;

		private double _massEnthalpy = double.NaN;

		private double _massEntropy = double.NaN;

		private double _massInternalEnergy = double.NaN;

		private double _massLatentHeat = double.NaN;

		private double _massVapourFractionEnthalpyDerivative = double.NaN;

		private double _massVapourFractionTemperatureDerivative = double.NaN;

		private double _molarVolume = double.NaN;

		private double _moleDensity = double.NaN;

		private double _moleEnthalpy = double.NaN;

		private double _moleEntropy = double.NaN;

		private double _moleInternalEnergy = double.NaN;

		private double _moleLatentHeat = double.NaN;

		private double _pressure = double.NaN;

		private double _specificVolume = double.NaN;

		private double _surfaceTension = double.NaN;

		private double _temperature = double.NaN;

		/// <summary>
		/// Snapshot taken once in the constructor; every mass-to-mole conversion in this class uses
		/// it.
		/// </summary>
		public double MolecularWeight { get; } = double.NaN;

		/// <summary>
		/// Reads MolecularWeight and Phases from properties immediately, so a null argument throws
		/// here rather than on first use.
		/// </summary>
		public CachingFluidProperties(IFluidProperties properties)
		{
			_properties = properties;
			MolecularWeight = _properties.MolecularWeight;
			int num = _properties.Phases.Length;
			_cachingPhaseProperties = new CachingPhaseProperties[num];
			for (int i = 0; i < num; i++)
			{
				_cachingPhaseProperties[i] = new CachingPhaseProperties(_properties.Phases[i]);
			}
		}

		/// <summary>
		/// Fetches mass enthalpy once and derives molar enthalpy as mass × molecular weight, e.g.
		/// 2000 × 18 gives 36000; MassEnthalpy and MoleEnthalpy both go through here.
		/// </summary>
		private void CalculateEnthalpy()
		{
			if (_calculateEnthalpy)
			{
				_massEnthalpy = _properties.MassEnthalpy;
				_moleEnthalpy = _massEnthalpy * MolecularWeight;
				// Cleared only after both fields are set, so if the wrapped getter throws the flag
				// stays true and the next read retries.
				_calculateEnthalpy = false;
			}
		}

		private void CalculateEntropy()
		{
			if (_calculateEntropy)
			{
				_massEntropy = _properties.MassEntropy;
				_moleEntropy = _massEntropy * MolecularWeight;
				_calculateEntropy = false;
			}
		}

		private void CalculateInternalEnergy()
		{
			if (_calculateInternalEnergy)
			{
				_massInternalEnergy = _properties.MassInternalEnergy;
				_moleInternalEnergy = _massInternalEnergy * MolecularWeight;
				_calculateInternalEnergy = false;
			}
		}

		private void CalculateLatentHeat()
		{
			if (_calculateLatentHeat)
			{
				_massLatentHeat = _properties.MassLatentHeat;
				_moleLatentHeat = _massLatentHeat * MolecularWeight;
				_calculateLatentHeat = false;
			}
		}

		/// <summary>
		/// A single fetch fills four fields: density = 1 / v, mole density = density / MW, molar
		/// volume = 1 / mole density. For v = 0.001 and MW = 18: density 1000, mole density about
		/// 55.56, molar volume 0.018. A zero v gives infinite density, since this is floating-point
		/// division.
		/// </summary>
		private void CalculateSpecificVolume()
		{
			if (_calculateSpecificVolume)
			{
				_specificVolume = _properties.SpecificVolume;
				_massDensity = 1.0 / _specificVolume;
				_moleDensity = _massDensity / MolecularWeight;
				_molarVolume = 1.0 / _moleDensity;
				_calculateSpecificVolume = false;
			}
		}

		/// <summary>
		/// Passed straight through from the wrapped object on first read, with no derived values.
		/// </summary>
		public double CriticalPressure
		{
			get
			{
				if (_calculateCriticalPressure)
				{
					_criticalPressure = _properties.CriticalPressure;
					_calculateCriticalPressure = false;
				}
				return _criticalPressure;
			}
		}

		public double CriticalTemperature
		{
			get
			{
				if (_calculateCriticalTemperature)
				{
					_criticalTemperature = _properties.CriticalTemperature;
					_calculateCriticalTemperature = false;
				}
				return _criticalTemperature;
			}
		}

		public double MassDensity
		{
			get
			{
				CalculateSpecificVolume();
				return _massDensity;
			}
		}

		public double MassEnthalpy
		{
			get
			{
				CalculateEnthalpy();
				return _massEnthalpy;
			}
		}

		public double MassEntropy
		{
			get
			{
				CalculateEntropy();
				return _massEntropy;
			}
		}

		public double MassInternalEnergy
		{
			get
			{
				CalculateInternalEnergy();
				return _massInternalEnergy;
			}
		}

		public double MassLatentHeat
		{
			get
			{
				CalculateLatentHeat();
				return _massLatentHeat;
			}
		}

		/// <summary>
		/// Not converted to a molar form; cached exactly as the wrapped object returns it.
		/// </summary>
		public double MassVapourFractionEnthalpyDerivative
		{
			get
			{
				if (_calculateVapourFractionEnthalpyDerivative)
				{
					_massVapourFractionEnthalpyDerivative = _properties.MassVapourFractionEnthalpyDerivative;
					_calculateVapourFractionEnthalpyDerivative = false;
				}
				return _massVapourFractionEnthalpyDerivative;
			}
		}

		public double MassVapourFractionTemperatureDerivative
		{
			get
			{
				if (_calculateVapourFractionTemperatureDerivative)
				{
					_massVapourFractionTemperatureDerivative = _properties.MassVapourFractionTemperatureDerivative;
					_calculateVapourFractionTemperatureDerivative = false;
				}
				return _massVapourFractionTemperatureDerivative;
			}
		}

		public double MolarVolume
		{
			get
			{
				CalculateSpecificVolume();
				return _molarVolume;
			}
		}

		public double MoleDensity
		{
			get
			{
				CalculateSpecificVolume();
				return _moleDensity;
			}
		}

		public double MoleEnthalpy
		{
			get
			{
				CalculateEnthalpy();
				return _moleEnthalpy;
			}
		}

		public double MoleEntropy
		{
			get
			{
				CalculateEntropy();
				return _moleEntropy;
			}
		}

		public double MoleInternalEnergy
		{
			get
			{
				CalculateInternalEnergy();
				return _moleInternalEnergy;
			}
		}

		public double MoleLatentHeat
		{
			get
			{
				CalculateLatentHeat();
				return _moleLatentHeat;
			}
		}

		/// <summary>
		/// Returns the internal wrapper array itself, not a copy.
		/// </summary>
		public IPhaseProperties[] Phases => _cachingPhaseProperties;

		public double Pressure
		{
			get
			{
				if (_calculatePressure)
				{
					_pressure = _properties.Pressure;
					_calculatePressure = false;
				}
				return _pressure;
			}
		}

		public double SpecificVolume
		{
			get
			{
				CalculateSpecificVolume();
				return _specificVolume;
			}
		}

		public double SurfaceTension
		{
			get
			{
				if (_calculateSurfaceTension)
				{
					_surfaceTension = _properties.SurfaceTension;
					_calculateSurfaceTension = false;
				}
				return _surfaceTension;
			}
		}

		public double Temperature
		{
			get
			{
				if (_calculateTemperature)
				{
					_temperature = _properties.Temperature;
					_calculateTemperature = false;
				}
				return _temperature;
			}
		}
	}
}
