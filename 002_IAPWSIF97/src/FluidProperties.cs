/*
 * Represents a fluid state as an array of phases plus the pressure, temperature, surface tension
 * and latent heat passed in at construction. Bulk specific volume, enthalpy, entropy and internal
 * energy are recomputed on every read as sums over Phases. Each phase's value is weighted by its
 * MassFraction for mass quantities or by its MoleFraction for molar ones. Density, molar volume
 * and molar latent heat are derived from those sums and from CommonParameters.MolecularWeight. The
 * sums give mixture values only when the phase fractions add up to one, and nothing here checks
 * that.
 */
using System;
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    public class FluidProperties : IFluidProperties
    {
        /// <summary>
        /// The phases array is stored by reference, so later changes to its elements by the caller
        /// show up in every bulk property. Passing double.NaN for surface tension or latent heat,
        /// as the single-phase builders in IAPWS97 do, leaves MoleLatentHeat NaN as well.
        /// </summary>
        public FluidProperties(IPhaseProperties[] phases, double pressure, double temperature, double surfaceTension, double massLatentHeat)
        {
            Phases = phases;
            Pressure = pressure;
            Temperature = temperature;
            SurfaceTension = surfaceTension;
            MassLatentHeat = massLatentHeat;
            // Computed once, here. If the molecular weight were 0.02 kg/mol, a mass latent heat of
            // 2.0e6 per kg would give 40000 per mol.
            MoleLatentHeat = massLatentHeat * MolecularWeight;
        }

        /// <summary>
        /// Fixed at 22064000 Pa, the same value IAPWS97 uses to refuse saturation requests and to
        /// send high-pressure states to region 3 instead of region 4.
        /// </summary>
        public double CriticalPressure => 22064000.0;

        public double CriticalTemperature => CommonParameters.CriticalTemperature;

        /// <summary>
        /// Reciprocal of the mass-fraction-weighted SpecificVolume. With an empty Phases array that
        /// sum is zero and the result is positive infinity.
        /// </summary>
        public double MassDensity => 1 / SpecificVolume;

        public double MassEnthalpy
        {
            get
            {
                double bulkEnthalpy = 0;
                // Each read loops over all phases again. Vapour at fraction 0.3 and 2700e3, with
                // liquid at 0.7 and 400e3, gives 0.3*2700e3 + 0.7*400e3 = 1090e3.
                for (int i = 0, ii = Phases.Length; i < ii; i++)
                {
                    IPhaseProperties phase = Phases[i];
                    bulkEnthalpy += phase.MassFraction * phase.MassEnthalpy;
                }
                return bulkEnthalpy;
            }
        }

        public double MassEntropy
        {
            get
            {
                double bulkEntropy = 0;
                for (int i = 0, ii = Phases.Length; i < ii; i++)
                {
                    IPhaseProperties phase = Phases[i];
                    bulkEntropy += phase.MassFraction * phase.MassEntropy;
                }
                return bulkEntropy;
            }
        }

        public double MassInternalEnergy
        {
            get
            {
                double bulkEnergy = 0;
                for (int i = 0, ii = Phases.Length; i < ii; i++)
                {
                    IPhaseProperties phase = Phases[i];
                    bulkEnergy += phase.MassFraction * phase.MassInternalEnergy;
                }
                return bulkEnergy;
            }
        }
        public double MassLatentHeat { get; }
        public double MassVapourFractionEnthalpyDerivative
        {
            get
            {
                throw new Exception("MassVapourFractionEnthalpyDerivative not implemented");
            }
        }
        public double MassVapourFractionTemperatureDerivative
        {
            get
            {
                throw new Exception("MassVapourFractionTemperatureDerivative not implemented");
            }
        }
        /// <summary>
        /// Specific volume times the molecular weight in kg/mol, giving m3/mol.
        /// </summary>
        public double MolarVolume => SpecificVolume * MolecularWeight;

        public double MolecularWeight => CommonParameters.MolecularWeight;

        /// <summary>
        /// The reciprocal of MolarVolume, in mol/m3.
        /// </summary>
        public double MoleDensity => 1 / MolarVolume;

        /// <summary>
        /// Weighted by each phase's MoleFraction and MoleEnthalpy rather than by the mass values,
        /// so it depends on the phases supplying their own molar data.
        /// </summary>
        public double MoleEnthalpy
        {
            get
            {
                double bulkEnthalpy = 0;
                for (int i = 0, ii = Phases.Length; i < ii; i++)
                {
                    IPhaseProperties phase = Phases[i];
                    bulkEnthalpy += phase.MoleFraction * phase.MoleEnthalpy;
                }
                return bulkEnthalpy;
            }
        }

        public double MoleEntropy
        {
            get
            {
                double bulkEntropy = 0;
                for (int i = 0, ii = Phases.Length; i < ii; i++)
                {
                    IPhaseProperties phase = Phases[i];
                    bulkEntropy += phase.MoleFraction * phase.MoleEntropy;
                }
                return bulkEntropy;
            }
        }

        public double MoleInternalEnergy
        {
            get
            {
                double bulkEnergy = 0;
                for (int i = 0, ii = Phases.Length; i < ii; i++)
                {
                    IPhaseProperties phase = Phases[i];
                    bulkEnergy += phase.MoleFraction * phase.MoleInternalEnergy;
                }
                return bulkEnergy;
            }
        }

        public double MoleLatentHeat { get; }
        /// <summary>
        /// The private setters are only used by the constructor, so pressure, temperature, surface
        /// tension and the array reference are fixed after construction.
        /// </summary>
        public IPhaseProperties[] Phases { get; private set; }
        public double Pressure { get; private set; }
        /// <summary>
        /// Example: fraction 0.25 at 1.0 m3/kg and fraction 0.75 at 0.001 m3/kg give 0.25075 m3/kg,
        /// so MassDensity is about 3.988 kg/m3.
        /// </summary>
        public double SpecificVolume
        {
            get
            {
                double bulkVolume = 0;
                for (int i = 0, ii = Phases.Length; i < ii; i++)
                {
                    IPhaseProperties phase = Phases[i];
                    bulkVolume += phase.MassFraction * phase.SpecificVolume;
                }
                return bulkVolume;
            }
        }
        public double SurfaceTension { get; private set; }

        public double Temperature { get; private set; }
    }
}
