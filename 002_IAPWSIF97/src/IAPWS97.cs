/*
 * Computes water and steam states from a pressure in Pa together with a temperature in K, a mass
 * or molar enthalpy, or a mass or molar entropy, and also at the saturation line. Each entry point
 * first asks a private selector (GetRegionPT, GetRegionPHMass or GetRegionPSMass) which region
 * model applies. The selectors compare the input with values from Region1 to Region5 and with the
 * quadratic boundary pair built from _n1 to _n5. A switch then builds the matching
 * RegionNProperties and wraps it in FluidProperties. Two-phase results sample GetPTProperties just
 * above and just below the saturation temperature and split the mass between those two phases by
 * the lever rule. Saturation requests return null at or above 22064000 Pa, and single-phase
 * results carry NaN surface tension and latent heat.
 */
using System;
using FluidPropertiesCore;

namespace IAPWS_IF97
{
    public class IAPWS97
    {
        
        #region Constants

        /// <summary>
        /// The 1e6 scaling in the boundary equations and the 273.15 floor show that pressures are
        /// in pascals and temperatures in kelvin. _minimumPressure is the lower pressure limit of
        /// the enthalpy and entropy selectors. _minimumTemperature is the temperature floor of
        /// GetRegionPT and the reference point for those selectors' enthalpy and entropy floors.
        /// _n1 to _n3 are the coefficients of the quadratic in GetRegion2BoundaryPressure, and _n4
        /// and _n5 put the same curve in vertex form for GetRegion2BoundaryTemperature.
        /// </summary>
        private const double _minimumPressure = 611.212677444, _minimumTemperature = 273.15, _n1 = 348.05185628969, _n2 = -1.1671859879975, _n3 = 0.0010192970039326,
                                                  _n4 = 572.54459862746, _n5 = 13.91883977887;

        /// <summary>
        /// These are the labels returned by the selectors. GetRegionPT never returns region4, and
        /// every property builder throws when it gets OutOfValidRange.
        /// </summary>
        private enum region
        {
            region1,
            region2,
            region3,
            region4,
            region5,
            OutOfValidRange
        };

        #endregion Constants

        #region Local Methods

        /// <summary>
        /// Rebuilds a phase of the same concrete type, at the same state, with a new fraction.
        /// Regions 1 and 2 are rebuilt from pressure and temperature. Region 3 is rebuilt from mass
        /// density and temperature, so its density lookup is not repeated. Region 5 takes no
        /// fraction parameter, so only a fraction of 1 is accepted there, and any other
        /// implementation of IPhaseProperties throws.
        /// </summary>
        private static IPhaseProperties CopyPhaseAndModifyFraction(IPhaseProperties phaseToCopy, double newFraction)
        {
            if (phaseToCopy is Region1Properties)
            {
                return new Region1Properties(phaseToCopy.Pressure, phaseToCopy.Temperature, newFraction);
            }
            if (phaseToCopy is Region2Properties)
            {
                return new Region2Properties(phaseToCopy.Pressure, phaseToCopy.Temperature, newFraction);
            }
            if (phaseToCopy is Region3Properties)
            {
                return new Region3Properties(phaseToCopy.MassDensity, phaseToCopy.Temperature, newFraction);
            }
            if (phaseToCopy is Region5Properties)
            {
                // The tolerance is 1e-8, so 0.999999995 passes and 0.99 throws.
                if (Math.Abs(newFraction - 1.0) > 0.00000001)
                {
                    throw new Exception(string.Format("Region 5 phases must always have a fraction of 1.0 so a value of {0} is clearly wrong!", newFraction));
                }

                return new Region5Properties(phaseToCopy.Pressure, phaseToCopy.Temperature);
            }

            throw new Exception("Can't copy an unknown type of properties");
        }

        /// <summary>
        /// Evaluates a six-term sum over HB13EntropyCoefficients. Entropy is reduced by 3800, each
        /// term is n times (s0 - 0.884).Power(I) times (s0 - 0.864).Power(J), and the sum is scaled
        /// by 1700000. The table must hold at least six entries or indexing throws.
        /// </summary>
        private static double GetHB13(double massEntropy)
        {
            double s0 = massEntropy / 3800d;
            double pBar = 0.0;

            for (int i = 0; i < 6; i++)
            {
                RegionCoefficient c = IAPWS97Coefficients.HB13EntropyCoefficients[i];
                pBar += c.n * (s0 - 0.884).Power(c.I) * (s0 - 0.864).Power(c.J);
            }

            return pBar * 1700000d;
        }

        /// <summary>
        /// Inverse of GetRegion2BoundaryPressure on its rising branch. For 16.529e6 Pa it gives
        /// 572.545 + sqrt((16.529 - 13.919) / 0.0010193) ≈ 572.545 + 50.60 ≈ 623.15 K. Below _n5
        /// MPa (about 13.92) the argument of the square root is negative and the result is NaN. The
        /// selectors call it only above 16529164.2526 Pa.
        /// </summary>
        private static double GetRegion2BoundaryTemperature(double pressure)
        {
            return _n4 + Math.Sqrt((((pressure * 1.0E-06) - _n5) / _n3));
        }

        /// <summary>
        /// Delegates to Region3.GetDensity so that the PT path and the saturation paths share one
        /// pressure-temperature density lookup.
        /// </summary>
        private static double GetRegion3Density(double pressure, double temperature)
        {
            return Region3.GetDensity(pressure, temperature);
        }

        /// <summary>
        /// Chooses a region from pressure and mass enthalpy by walking up the isobar. Each
        /// candidate region's enthalpy at a limiting temperature acts as an upper bound, and the
        /// first bound the input does not exceed decides the region. Pressures outside
        /// _minimumPressure to 100 MPa give OutOfValidRange, and so do enthalpies below the
        /// region-1 value at 273.15 K. Example: at 1e5 Pa, an enthalpy between the region-1 and
        /// region-2 values at the saturation temperature returns region4.
        /// </summary>
        private static region GetRegionPHMass(double pressure, double massEnthalpy)
        {
            if ((pressure >= _minimumPressure) && (pressure <= 100000000.0))
            {
                // Holds the region-1 enthalpy at _minimumTemperature, which is the lowest enthalpy
                // accepted at this pressure.
                double pressureLimitOfRegion1 = Region1.GetMassEnthalpy(pressure, _minimumTemperature);
                if (massEnthalpy >= pressureLimitOfRegion1)
                {
                    // region 1, 2, 4 or 5
                    if (pressure <= 16529164.2526)
                    {
                        //region 1, 2 or 4
                        double saturationTemperature = Region4.CalculateSaturationTemperature(pressure);
                        // This branch covers pressures up to 16529164.2526 Pa, which is
                        // GetRegion2BoundaryPressure(623.15) to about five figures, so region 3
                        // cannot occur here. Up to the region-1 enthalpy at the saturation
                        // temperature, inclusive, the state is region 1.
                        if (massEnthalpy <= Region1.GetMassEnthalpy(pressure, saturationTemperature))
                        {
                            return region.region1;
                        }
                        // The comparison is strict, so an enthalpy exactly equal to the region-2
                        // value at saturation goes on to the region-2 test rather than to region
                        // 4.
                        if (massEnthalpy < Region2.GetMassEnthalpy(pressure, saturationTemperature))
                        {
                            return region.region4;
                        }
                        // Region 2 is capped at 1073.15 K and region 5 at 2273.15 K; anything with
                        // more enthalpy is OutOfValidRange.
                        if (massEnthalpy <= Region2.GetMassEnthalpy(pressure, 1073.15))
                        {
                            return region.region2;
                        }
                        if (massEnthalpy <= Region5.GetMassEnthalpy(pressure, 2273.15))
                        {
                            return region.region5;
                        }
                        return region.OutOfValidRange;
                    }
                    else
                    {
                        // region 1, 2, 3 or 5
                        if (massEnthalpy <= Region1.GetMassEnthalpy(pressure, 623.15))
                        {
                            return region.region1;
                        }
                        // Above 16529164.2526 Pa, the band between the region-1 enthalpy at 623.15
                        // K and the region-2 enthalpy on the curve from
                        // GetRegion2BoundaryTemperature is region 3. Below the critical pressure,
                        // that band may also be region 4.
                        if (massEnthalpy < Region2.GetMassEnthalpy(pressure, GetRegion2BoundaryTemperature(pressure)))
                        {
                            if (pressure < 22064000.0)
                            {
                                // region 4 or 3
                                try  //saturation enthalpy can be off limits of region 4
                                {
                                    // Region3.GetP3SatHMass gives a saturation pressure for this
                                    // enthalpy. An input pressure below it means region 4,
                                    // otherwise region 3, and any exception from the call also
                                    // yields region 4.
                                    if (pressure < Region3.GetP3SatHMass(massEnthalpy))
                                    {
                                        return region.region4;
                                    }
                                    return region.region3;
                                }
                                catch
                                {
                                    return region.region4;
                                }
                            }
                            // At or above 22064000 Pa there is no two-phase state, so this band is
                            // always region 3.
                            return region.region3;
                        }
                        if (massEnthalpy <= Region2.GetMassEnthalpy(pressure, 1073.15))
                        {
                            return region.region2;
                        }
                        // In this branch region 5 also requires a pressure of at most 50 MPa. The
                        // low-pressure branch needs no such test because its pressures stay below
                        // 16.53 MPa.
                        if ((pressure <= 50000000.0) && (massEnthalpy <= Region5.GetMassEnthalpy(pressure, 2273.15)))
                        {
                            return region.region5;
                        }
                        return region.OutOfValidRange;
                    }
                }
                else
                {
                    // error, enthalpy fed is too low for pressure
                    return region.OutOfValidRange;
                }
            }
            return region.OutOfValidRange;
        }

        /// <summary>
        /// Follows the same decision tree as GetRegionPHMass with mass entropy in place of
        /// enthalpy. It uses the same limiting temperatures, the same 16529164.2526 Pa and 22064000
        /// Pa splits, and the same strict test at the saturated-vapour value. It also falls back to
        /// region 4 when Region3.GetP3SatSMass throws.
        /// </summary>
        private static region GetRegionPSMass(double pressure, double massEntropy)
        {
            if ((pressure >= _minimumPressure) && (pressure <= 100000000.0))
            {
                double pressureLimitOfRegion1 = Region1.GetMassEntropy(pressure, _minimumTemperature);
                if (massEntropy >= pressureLimitOfRegion1)
                {
                    // region 1, 2, 4 or 5
                    if (pressure <= 16529164.2526)
                    {
                        //region 1, 2 or 4
                        double saturationTemperature = Region4.CalculateSaturationTemperature(pressure);
                        if (massEntropy <= Region1.GetMassEntropy(pressure, saturationTemperature))
                        {
                            return region.region1;
                        }
                        if (massEntropy < Region2.GetMassEntropy(pressure, saturationTemperature))
                        {
                            return region.region4;
                        }
                        if (massEntropy <= Region2.GetMassEntropy(pressure, 1073.15))
                        {
                            return region.region2;
                        }
                        if (massEntropy <= Region5.GetMassEntropy(pressure, 2273.15))
                        {
                            return region.region5;
                        }
                        return region.OutOfValidRange;
                    }
                    else
                    {
                        // region 1, 2, 3 or 5
                        if (massEntropy <= Region1.GetMassEntropy(pressure, 623.15))
                        {
                            return region.region1;
                        }
                        if (massEntropy < Region2.GetMassEntropy(pressure, GetRegion2BoundaryTemperature(pressure)))
                        {
                            if (pressure < 22064000.0)
                            {
                                // region 4 or 3
                                try //saturation entropy can be off limits of region 4
                                {
                                    if (pressure < Region3.GetP3SatSMass(massEntropy))
                                    {
                                        return region.region4;
                                    }
                                    return region.region3;
                                }
                                catch
                                {
                                    return region.region4;
                                }
                            }
                            return region.region3;
                        }
                        if (massEntropy <= Region2.GetMassEntropy(pressure, 1073.15))
                        {
                            return region.region2;
                        }
                        if ((pressure <= 50000000.0) && (massEntropy <= Region5.GetMassEntropy(pressure, 2273.15)))
                        {
                            return region.region5;
                        }
                        return region.OutOfValidRange;
                    }
                }
                else
                {
                    // error, entropy fed is too low for pressure
                    return region.OutOfValidRange;
                }
            }
            return region.OutOfValidRange;
        }

        /// <summary>
        /// Chooses a region from pressure and temperature by temperature band: region 1 or 2 up to
        /// 623.15 K, region 2 or 3 up to 1073.17 K, and region 5 up to 2273.15 K. Only the
        /// temperature floor and the 100 MPa ceiling are checked here; there is no lower pressure
        /// test.
        /// </summary>
        private static region GetRegionPT(double pressure, double temperature)
        {
            if ((temperature >= _minimumTemperature) && (pressure <= 100000000.0))
            {
                if (temperature <= 623.15)
                {
                    // can be 1 or 2 but not 3 or 5
                    if (pressure <= Region4.CalculateSaturationPressure(temperature))
                    {
                        // A pressure at or below the saturation pressure gives region 2, so a
                        // point exactly on the saturation line counts as region 2. Region 4 is
                        // never returned.
                        return region.region2;
                    }
                    return region.region1;
                }
                // Example: at 700 K the boundary pressure is 348.052 - 817.030 + 499.456 ≈ 30.48
                // MPa, so 25 MPa gives region 2 and 40 MPa gives region 3.
                if (temperature <= 1073.17)
                {
                    // can be 2 or 3 but not 1 or 5
                    if (pressure <= GetRegion2BoundaryPressure(temperature))
                    {
                        return region.region2;
                    }
                    return region.region3;
                }
                // Here region 5 needs a pressure strictly below 50 MPa, while the enthalpy and
                // entropy selectors also accept exactly 50 MPa.
                if ((temperature <= 2273.15) && (pressure < 50000000.0))
                {
                    return region.region5;
                }
            }
            return region.OutOfValidRange;
        }

        #endregion Local Methods

        /// <summary>
        /// Returns the saturated-liquid state at the given pressure as a single phase with fraction
        /// 1, at the saturation temperature from Region4. Surface tension and latent heat are NaN.
        /// Below 623.15 K region 1 is used directly; above it, region 3 is used, with its density
        /// taken from Region3.GetDensity.
        /// </summary>
        public static FluidProperties GetBubblePressure(double pressure)
        {
            if (pressure < 22064000.0)
            {
                double satTemperature = Region4.CalculateSaturationTemperature(pressure);


                if (satTemperature < 623.15d)
                {
                    return new FluidProperties(new IPhaseProperties[] { new Region1Properties(pressure, satTemperature, 1.0)}, pressure, satTemperature, double.NaN, double.NaN);
                }

                // Round-trips the saturation pressure and adds about 1 Pa so that the region-3
                // density lookup falls on the high-pressure, liquid side. The FluidProperties
                // still records the caller's pressure.
                double newSatPressure = Region4.CalculateSaturationPressure(satTemperature) + 1.0000000001;

                return new FluidProperties(new IPhaseProperties[] { new Region3Properties(GetRegion3Density(newSatPressure, satTemperature), satTemperature, 1.0) }, pressure, satTemperature, double.NaN, double.NaN);
            }

            return null; // no bubble point above the critical pressure because phase change is continuous
        }

        /// <summary>
        /// Wraps the GetPHMassProperties result in CachingFluidProperties, so the enthalpy argument
        /// is a mass enthalpy. An exception for an out-of-range input is thrown before the wrapper
        /// is built.
        /// </summary>
        public static IFluidProperties GetCachingPHMassProperties(double pressure, double enthalpy)
        {
            return new CachingFluidProperties(GetPHMassProperties(pressure, enthalpy)); //just to make sure everything is cached properly for things like Mchange
        }

        /// <summary>
        /// Applies the same wrapping to GetPSMassProperties; the entropy argument is a mass
        /// entropy.
        /// </summary>
        public static IFluidProperties GetCachingPSMassProperties(double pressure, double entropy)
        {
            return new CachingFluidProperties(GetPSMassProperties(pressure, entropy));
        }

        /// <summary>
        /// Applies the same wrapping to GetPTProperties, including its exception for inputs outside
        /// every region.
        /// </summary>
        public static IFluidProperties GetCachingPTProperties(double pressure, double temperature)
        {
            return new CachingFluidProperties(GetPTProperties(pressure, temperature)); //just to make sure everything is cached properly for things like Mchange
        }

        /// <summary>
        /// Dew-point counterpart of GetBubblePressure: it returns the saturated-vapour state as one
        /// phase, from region 2 below 623.15 K and from region 3 above.
        /// </summary>
        public static FluidProperties GetDewPressure(double pressure)
        {
            if (pressure < 22064000.0)
            {
                double satTemperature = Region4.CalculateSaturationTemperature(pressure);

                if (satTemperature < 623.15d)
                {
                    return new FluidProperties(new IPhaseProperties[] { new Region2Properties(pressure, satTemperature, 1.0) }, pressure, satTemperature, double.NaN, double.NaN);
                }

                // Scales the round-tripped saturation pressure down by a relative 1e-10, about
                // 0.002 Pa near 20 MPa, so that the region-3 lookup falls on the vapour side. The
                // bubble point instead adds an absolute step of about 1 Pa.
                double newSatPressure = Region4.CalculateSaturationPressure(satTemperature) * 0.9999999999;

                return new FluidProperties(new IPhaseProperties[] { new Region3Properties(GetRegion3Density(newSatPressure, satTemperature), satTemperature, 1.0) }, pressure, satTemperature, double.NaN, double.NaN);
            }

            return null; // no dew point above the critical pressure because phase change is continuous
        }

        /// <summary>
        /// Evaluates a 27-term sum over H1LiquidEntropyCoefficients with entropy reduced by 3800.
        /// Each term is n times (s - 1.09).Power(I) times (s + 0.0000366).Power(J), and the sum is
        /// scaled by 1700000. Only entropy enters; pressure plays no part.
        /// </summary>
        public static double GetH1Liquid(double massEntropy)
        {
            double s = massEntropy / 3800d;
            double pBar = 0.0;
            for(int i = 0; i < 27; i++)
            {
                RegionCoefficient c = IAPWS97Coefficients.H1LiquidEntropyCoefficients[i];
                pBar += c.n * (s - 1.09).Power(c.I) * (s + 0.0000366).Power(c.J);
            }

            return pBar * 1700000.0;
        }

        /// <summary>
        /// Uses two reductions of the same entropy, by 5210 and by 9200. The first enters through
        /// its reciprocal, so a massEntropy of zero makes that factor infinite. The 30-term sum is
        /// used as an exponent, so Math.Exp(sum) times 2800000 is positive for any finite sum.
        /// </summary>
        public static double GetH2abVapour(double massEntropy)
        {
            double s1 = massEntropy / 5210d;
            double s2 = massEntropy / 9200d;
            double sum = 0.0;
            for(int i = 0; i < 30; i++)
            {
                RegionCoefficient c = IAPWS97Coefficients.H2abVapourEntropyCoefficients[i];
                sum += c.n * (1.0 / s1 - 0.513).Power(c.I) * (s2 - 0.524).Power(c.J);
            }
            return Math.Exp(sum) * 2800000.0;
        }

        /// <summary>
        /// Takes a 16-term sum over H2c3bVapourEntropyCoefficients, with one reduction by 5900 used
        /// in both factors. The sum is raised to the fourth power and then scaled by 2800000.
        /// </summary>
        public static double GetH2c3bVapour(double massEntropy)
        {
            double s3 = massEntropy / 5900d;
            double sum = 0.0;
            for(int i = 0; i < 16; i++)
            {
                RegionCoefficient c = IAPWS97Coefficients.H2c3bVapourEntropyCoefficients[i];
                sum += c.n * (s3 - 1.02).Power(c.I) * (s3 - 0.726).Power(c.J);
            }
            return sum.Power(4) * 2800000.0;
        }

        /// <summary>
        /// Uses the same reduced entropy and the same two offsets as GetH1Liquid, but with 19 terms
        /// from H3aLiquidEntropyCoefficients, so that table needs at least 19 entries.
        /// </summary>
        public static double GetH3aLiquid(double massEntropy)
        {
            double s0 = massEntropy / 3800d;
            double pBar = 0.0;
            for(int i = 0; i < 19; i++)
            {
                RegionCoefficient c = IAPWS97Coefficients.H3aLiquidEntropyCoefficients[i];
                pBar += c.n * (s0 - 1.09).Power(c.I) * (s0 + 0.0000366).Power(c.J);
            }
            return pBar * 1700000.0;
        }


        /// <summary>
        /// Selects the region with GetRegionPHMass. For a single-phase region it finds the
        /// temperature from that region's own pressure-enthalpy inverse; for region 3 it also finds
        /// the density as 1 / specific volume. It then builds one phase with fraction 1. Region 4
        /// instead yields two phases at the saturation temperature, with surface tension and latent
        /// heat filled in.
        /// </summary>
        public static FluidProperties GetPHMassProperties(double pressure, double massEnthalpy)
        {
            region regionType = GetRegionPHMass(pressure, massEnthalpy);
            double temperature = double.NaN;
            
            switch (regionType)
            {
                case region.region1:
                    temperature = Region1.GetTemperaturePMassH(pressure, massEnthalpy);
                    return new FluidProperties(new IPhaseProperties[] { new Region1Properties(pressure, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region2:
                    temperature = Region2.GetTemperaturePMassH(pressure, massEnthalpy);
                    return new FluidProperties(new IPhaseProperties[] { new Region2Properties(pressure, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region3:
                    double density = 1.0d / Region3.GetSpecificVolumePMassH(pressure, massEnthalpy);
                    temperature = Region3.GetTemperaturePMassH(pressure, massEnthalpy);
                    return new FluidProperties(new IPhaseProperties[] { new Region3Properties(density, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region4:
                    // In region 4 the temperature depends on pressure alone; the enthalpy only
                    // sets how the mass splits between the two phases.
                    double satTemperature = Region4.CalculateSaturationTemperature(pressure);
                    IPhaseProperties[] props = new IPhaseProperties[2];
                    // Samples 1e-8 K on either side of saturation through GetPTProperties. Below
                    // 623.15 K the hotter sample falls in region 2 and the colder one in region 1,
                    // so leftPhase is vapour and rightPhase is liquid.
                    IPhaseProperties leftPhase = GetPTProperties(pressure, satTemperature + 0.00000001).Phases[0];
                    IPhaseProperties rightPhase = GetPTProperties(pressure, satTemperature - 0.00000001).Phases[0];
                    double rightHSpec = rightPhase.MassEnthalpy;
                    // Lever rule for the mass fraction of leftPhase. Example: with liquid at
                    // 400e3, vapour at 2700e3 and an input of 1090e3 J/kg, (1090e3 - 400e3) /
                    // (2700e3 - 400e3) = 0.3, so the vapour gets 0.3 and the liquid 0.7.
                    double phaseRatio = (massEnthalpy - rightHSpec) / (leftPhase.MassEnthalpy - rightHSpec);
                    props[0] = CopyPhaseAndModifyFraction(leftPhase, phaseRatio);
                    props[1] = CopyPhaseAndModifyFraction(rightPhase, 1.0 - phaseRatio);
                    // Latent heat is passed as the vapour mass enthalpy minus the liquid mass
                    // enthalpy of the rebuilt phases.
                    return new FluidProperties(props, pressure, satTemperature, Region4.CalculateSurfaceTension(satTemperature), props[0].MassEnthalpy - props[1].MassEnthalpy);

                case region.region5:
                    temperature = Region5.GetTemperaturePMassEnthalpy(pressure, massEnthalpy);
                    return new FluidProperties(new IPhaseProperties[] { new Region5Properties(pressure, temperature) }, pressure, temperature, double.NaN, double.NaN);

                case region.OutOfValidRange:
                default:
                    // The region-5 enthalpy at 2273.15 K, the top limit tested by the selector, is
                    // computed only to include it in the error message.
                    double enthalpy = Region5.GetMassEnthalpy(pressure, 2273.15);
                    throw new Exception(string.Format("PHMassProperties encountered a nonexistent region {0} : {1} : {2} : {3}", pressure, massEnthalpy, CommonParameters.MolecularWeight, enthalpy));
            }
        }

        /// <summary>
        /// Converts a molar enthalpy to a mass enthalpy by dividing by
        /// CommonParameters.MolecularWeight, then follows the mass path. With a molecular weight in
        /// kg/mol, J/mol becomes J/kg.
        /// </summary>
        public static FluidProperties GetPHProperties(double pressure, double enthalpy)
        {
            double massEnthalpy = enthalpy / CommonParameters.MolecularWeight;
            return GetPHMassProperties(pressure, massEnthalpy);
        }

        /// <summary>
        /// Builds a two-phase state at the saturation temperature for a given vapour mass fraction.
        /// props[0] is the vapour with massVapourFraction and props[1] is the liquid with the
        /// remainder. The fraction is used as given, with no range check.
        /// </summary>
        public static FluidProperties GetPressureVapourMassFraction(double pressure, double massVapourFraction)
        {
            if (pressure < 22064000.0)
            {
                double satTemperature = Region4.CalculateSaturationTemperature(pressure);

                IPhaseProperties[] props = new IPhaseProperties[2];

                // Below 623.15 K, vapour and liquid come from regions 2 and 1 at the same pressure
                // and temperature.
                if (satTemperature < 623.15d)
                {
                    props[0] = new Region2Properties(pressure, satTemperature, massVapourFraction);
                    props[1] = new Region1Properties(pressure, satTemperature, 1 - massVapourFraction);
                }
                else
                {
                    // this works because temperatures for region 4 will be beyond the limits of region 1 (so won't converge)
                    double density1 = Region3.GetDensity(pressure, satTemperature - 0.00000001);
                    double density2 = Region3.GetDensity(pressure, satTemperature + 0.00000001);

                    // density2, sampled 1e-8 K above saturation, goes to the vapour phase, and
                    // density1, sampled below, goes to the liquid. Both phases are then built at
                    // the exact saturation temperature.
                    props[0] = new Region3Properties(density2, satTemperature, massVapourFraction);
                    props[1] = new Region3Properties(density1, satTemperature, 1 - massVapourFraction);
                }

                // Surface tension comes from Region4 at the saturation temperature. Latent heat is
                // the vapour mass enthalpy minus the liquid mass enthalpy, as in the region-4
                // branch of GetPHMassProperties.
                return new FluidProperties(props, pressure, satTemperature, Region4.CalculateSurfaceTension(satTemperature), props[0].MassEnthalpy - props[1].MassEnthalpy);

            }

            return null; // no two-phase state above the critical pressure because phase change is continuous
        }

        /// <summary>
        /// Entropy counterpart of GetPHMassProperties. The region comes from GetRegionPSMass, the
        /// temperature and region-3 specific volume come from the regions' pressure-entropy
        /// inverses, and region 4 gets the same two-phase split.
        /// </summary>
        public static FluidProperties GetPSMassProperties(double pressure, double massEntropy)
        {
            region regionType = GetRegionPSMass(pressure, massEntropy);
            double temperature = double.NaN;

            switch (regionType)
            {
                case region.region1:
                    temperature = Region1.GetTemperaturePMassS(pressure, massEntropy);
                    return new FluidProperties(new IPhaseProperties[] { new Region1Properties(pressure, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region2:
                    temperature = Region2.GetTemperaturePMassS(pressure, massEntropy);
                    return new FluidProperties(new IPhaseProperties[] { new Region2Properties(pressure, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region3:
                    double density = 1.0d / Region3.GetSpecificVolumePMassS(pressure, massEntropy);
                    temperature = Region3.GetTemperaturePMassS(pressure, massEntropy);
                    return new FluidProperties(new IPhaseProperties[] { new Region3Properties(density, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region4:
                    double satTemperature = Region4.CalculateSaturationTemperature(pressure);
                    IPhaseProperties[] props = new IPhaseProperties[2];
                    IPhaseProperties leftPhase = GetPTProperties(pressure, satTemperature + 0.00000001).Phases[0];
                    IPhaseProperties rightPhase = GetPTProperties(pressure, satTemperature - 0.00000001).Phases[0];
                    double leftSSpec = leftPhase.MassEntropy;
                    double rightSSpec = rightPhase.MassEntropy;
                    // Lever rule on entropy. Example: with liquid at 1.3e3, vapour at 7.3e3 and an
                    // input of 4.3e3 J/(kg·K), the vapour fraction is 3.0e3 / 6.0e3 = 0.5. The
                    // latent heat below still uses the enthalpy difference.
                    double phaseRatio = (massEntropy - rightSSpec) / (leftSSpec - rightSSpec);
                    props[0] = CopyPhaseAndModifyFraction(leftPhase, phaseRatio);
                    props[1] = CopyPhaseAndModifyFraction(rightPhase, 1.0 - phaseRatio);
                    return new FluidProperties(props, pressure, satTemperature, Region4.CalculateSurfaceTension(satTemperature), props[0].MassEnthalpy - props[1].MassEnthalpy);

                case region.region5:
                    temperature = Region5.GetTemperaturePMassEntropy(pressure, massEntropy);
                    return new FluidProperties(new IPhaseProperties[] { new Region5Properties(pressure, temperature) }, pressure, temperature, double.NaN, double.NaN);

                // This case also handles OutOfValidRange, and its message includes no input
                // values.
                default:
                    throw new Exception("PSMassProperties encountered a nonexistent region");
            }
        }

        /// <summary>
        /// Divides a molar entropy by the molecular weight to get the mass entropy for
        /// GetPSMassProperties.
        /// </summary>
        public static FluidProperties GetPSProperties(double pressure, double entropy)
        {
            double massEntropy = entropy / CommonParameters.MolecularWeight;
            return GetPSMassProperties(pressure, massEntropy);
        }

        /// <summary>
        /// Builds one phase with fraction 1 straight from pressure and temperature. Only region 3
        /// needs an extra step, a density lookup, because Region3Properties is constructed from
        /// density.
        /// </summary>
        public static FluidProperties GetPTProperties(double pressure, double temperature)
        {
            region regionType = GetRegionPT(pressure, temperature);
            switch (regionType)
            {
                case region.region1:
                    return new FluidProperties(new IPhaseProperties[] { new Region1Properties(pressure, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region2:
                    return new FluidProperties(new IPhaseProperties[] { new Region2Properties(pressure, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region3:
                    double density = GetRegion3Density(pressure, temperature);
                    return new FluidProperties(new IPhaseProperties[] { new Region3Properties(density, temperature, 1.0) }, pressure, temperature, double.NaN, double.NaN);

                case region.region5:
                    return new FluidProperties(new IPhaseProperties[] { new Region5Properties(pressure, temperature) }, pressure, temperature, double.NaN, double.NaN);

                // Reached for OutOfValidRange; region4 cannot come from GetRegionPT.
                default:
                    throw new Exception("PTProperties encountered a nonexistent region");
            }
        }

        /// <summary>
        /// A quadratic in temperature that yields MPa, scaled here to Pa. At 623.15 K it gives
        /// about 16.529 MPa, the pressure split used by the enthalpy and entropy selectors.
        /// GetRegion2BoundaryTemperature inverts it.
        /// </summary>
        public static double GetRegion2BoundaryPressure(double temperature)
        {
            return (_n1 + (_n2 * temperature) + (_n3 * (temperature * temperature))) * 1000000d;
        }

        /// <summary>
        /// Evaluates a 25-term sum over TB23EnthalpyEntropyCoefficients, with enthalpy reduced by
        /// 3000000 and entropy by 5300. Each term is n times (h - 0.727).Power(I) times (s -
        /// 0.864).Power(J), and the sum is scaled by 900.
        /// </summary>
        public static double GetTB23(double massEnthalpy, double massEntropy)
        {
            double s = massEntropy / 5300d;
            double h = massEnthalpy / 3000000d;
            double pBar = 0.0;
            for(int i = 0; i < 25; i++)
            {
                RegionCoefficient c = IAPWS97Coefficients.TB23EnthalpyEntropyCoefficients[i];
                pBar += c.n * (h - 0.727).Power(c.I) * (s - 0.864).Power(c.J);
            }
            return pBar * 900.0;
        }

    }
}
