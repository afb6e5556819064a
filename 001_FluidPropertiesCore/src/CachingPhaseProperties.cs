/*
 * Memoises one phase's properties the same way the fluid wrapper does, wrapping a single
 * IPhaseProperties. MolecularWeight, MassFraction and MoleFraction are read eagerly in the
 * constructor. Every other value is fetched on its first read and then reused. Enthalpy, entropy,
 * internal energy and both heat capacities are fetched in mass form and multiplied by the captured
 * molecular weight to give the mole form. Specific volume drives density, mole density and molar
 * volume. Quantities without a mole counterpart, such as viscosity and speed of sound, are simply
 * passed through once.
 */
namespace FluidPropertiesCore
{
	public class CachingPhaseProperties : IPhaseProperties
	{
		/// <summary>
		/// Wrapped phase; each of its getters is called at most once per cached quantity while it
		/// succeeds.
		/// </summary>
		private IPhaseProperties _properties;

		/// <summary>
		/// True until the value is fetched; the helper methods clear it only after all derived
		/// fields are set, so a throwing getter is retried on the next read.
		/// </summary>
		private bool _calculateEnthalpy = true;

		private bool _calculateEntropy = true;

		private bool _calculateInternalEnergy = true;

		private bool _calculateIsobaricHeatCapacity = true;

		private bool _calculateIsochoricHeatCapacity = true;

		private bool _calculatePressure = true;

		private bool _calculateSpecificVolume = true;

		private bool _calculateSpeedOfSound = true;

		private bool _calculateTemperature = true;

		private bool _calculateThermalConductivity = true;

		private bool _calculateThermalExpansionCoefficient = true;

		private bool _calculateViscosity = true;

		/// <summary>
		/// NaN until the first read of the matching property.
		/// </summary>
		private double _massDensity = double.NaN;

		private double _massEnthalpy = double.NaN;

		private double _massEntropy = double.NaN;

		private double _massInternalEnergy = double.NaN;

		private double _massIsobaricHeatCapacity = double.NaN;

		private double _massIsochoricHeatCapacity = double.NaN;

		private double _molarVolume = double.NaN;

		private double _moleDensity = double.NaN;

		private double _moleEnthalpy = double.NaN;

		private double _moleEntropy = double.NaN;

		private double _moleInternalEnergy = double.NaN;

		private double _moleIsobaricHeatCapacity = double.NaN;

		private double _moleIsochoricHeatCapacity = double.NaN;

		private double _pressure = double.NaN;

		private double _specificVolume = double.NaN;

		private double _speedOfSound = double.NaN;

		private double _temperature = double.NaN;

		private double _thermalConductivity = double.NaN;

		private double _thermalExpansionCoefficient = double.NaN;

		private double _viscosity = double.NaN;

		/// <summary>
		/// These three are captured once in the constructor and never refreshed, even if the
		/// wrapped phase would later report different values.
		/// </summary>
		public double MassFraction { get; } = double.NaN;

		public double MolecularWeight { get; } = double.NaN;

		public double MoleFraction { get; } = double.NaN;

		/// <summary>
		/// Dereferences properties at once, so passing null throws here.
		/// </summary>
		public CachingPhaseProperties(IPhaseProperties properties)
		{
			_properties = properties;
			MolecularWeight = _properties.MolecularWeight;
			MassFraction = _properties.MassFraction;
			MoleFraction = _properties.MoleFraction;
		}

		/// <summary>
		/// Both MassEnthalpy and MoleEnthalpy call this helper, so whichever is read first triggers
		/// the single fetch.
		/// </summary>
		private void CalculateEnthalpy()
		{
			if (_calculateEnthalpy)
			{
				_massEnthalpy = _properties.MassEnthalpy;
				_moleEnthalpy = _massEnthalpy * MolecularWeight;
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

		/// <summary>
		/// Molar isobaric heat capacity = mass value × molecular weight, e.g. 4.18 × 18 = 75.24.
		/// </summary>
		private void CalculateIsobaricHeatCapacity()
		{
			if (_calculateIsobaricHeatCapacity)
			{
				_massIsobaricHeatCapacity = _properties.MassIsobaricHeatCapacity;
				_moleIsobaricHeatCapacity = _massIsobaricHeatCapacity * MolecularWeight;
				_calculateIsobaricHeatCapacity = false;
			}
		}

		/// <summary>
		/// Same pattern as the isobaric case, giving the molar isochoric heat capacity.
		/// </summary>
		private void CalculateIsochoricHeatCapacity()
		{
			if (_calculateIsochoricHeatCapacity)
			{
				_massIsochoricHeatCapacity = _properties.MassIsochoricHeatCapacity;
				_moleIsochoricHeatCapacity = _massIsochoricHeatCapacity * MolecularWeight;
				_calculateIsochoricHeatCapacity = false;
			}
		}

		/// <summary>
		/// One fetch of specific volume fills all four volumetric fields together, so they always
		/// describe the same state: density = 1 / v, mole density = density / MW, molar volume = 1
		/// / mole density. For example, v = 0.5 and MW = 2 give density 2, mole density 1 and molar
		/// volume 1.
		/// </summary>
		private void CalculateSpecificVolume()
		{
			if (_calculateSpecificVolume)
			{
				_specificVolume = _properties.SpecificVolume;
				_massDensity = 1.0 / _specificVolume;
				_moleDensity = _massDensity / MolecularWeight;
				_molarVolume = 1.0 / _moleDensity;
				// Set last, so the four fields are never marked as fetched while partly filled.
				_calculateSpecificVolume = false;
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

		public double MassIsobaricHeatCapacity
		{
			get
			{
				CalculateIsobaricHeatCapacity();
				return _massIsobaricHeatCapacity;
			}
		}

		public double MassIsochoricHeatCapacity
		{
			get
			{
				CalculateIsochoricHeatCapacity();
				return _massIsochoricHeatCapacity;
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

		public double MoleIsobaricHeatCapacity
		{
			get
			{
				CalculateIsobaricHeatCapacity();
				return _moleIsobaricHeatCapacity;
			}
		}

		public double MoleIsochoricHeatCapacity
		{
			get
			{
				CalculateIsochoricHeatCapacity();
				return _moleIsochoricHeatCapacity;
			}
		}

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

		/// <summary>
		/// The outer check only skips a call; CalculateSpecificVolume tests the same flag itself,
		/// so the result is the same either way.
		/// </summary>
		public double SpecificVolume
		{
			get
			{
				if (_calculateSpecificVolume)
				{
					CalculateSpecificVolume();
				}
				return _specificVolume;
			}
		}

		/// <summary>
		/// Passed through once with no derived values; the same holds for Temperature,
		/// ThermalConductivity, Viscosity and ThermalExpansionCoefficient.
		/// </summary>
		public double SpeedOfSound
		{
			get
			{
				if (_calculateSpeedOfSound)
				{
					_speedOfSound = _properties.SpeedOfSound;
					_calculateSpeedOfSound = false;
				}
				return _speedOfSound;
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

		public double ThermalConductivity
		{
			get
			{
				if (_calculateThermalConductivity)
				{
					_thermalConductivity = _properties.ThermalConductivity;
					_calculateThermalConductivity = false;
				}
				return _thermalConductivity;
			}
		}

		public double Viscosity
		{
			get
			{
				if (_calculateViscosity)
				{
					_viscosity = _properties.Viscosity;
					_calculateViscosity = false;
				}
				return _viscosity;
			}
		}

		/// <summary>
		/// Cached as returned by the wrapped phase, with no mass or mole conversion.
		/// </summary>
		public double ThermalExpansionCoefficient
		{
			get
			{
				if (_calculateThermalExpansionCoefficient)
				{
					_thermalExpansionCoefficient = _properties.ThermalExpansionCoefficient;
					_calculateThermalExpansionCoefficient = false;
				}
				return _thermalExpansionCoefficient;
			}
		}
	}
}
