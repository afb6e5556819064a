/*
 * Holds two static coefficient tables as public, writable arrays, built once when the class is
 * first used. The first is ten plain doubles. The second is 36 RegionCoefficient entries, each
 * made from two integers and one double, ordered by the first integer and then by the second.
 */
namespace IAPWS_IF97
{
  /// <summary>
  /// The class has no methods, so its only state is these two arrays. The fields are neither
  /// readonly nor wrapped, so a write through either array changes what every other reader of that
  /// field sees.
  /// </summary>
  internal static class Region4Coefficients
  {
    /// <summary>
    /// Exactly ten entries. A reader that picks values by position depends on both this count and
    /// this order, so inserting or removing an entry shifts every later value.
    /// </summary>
    public static double[] Coefficients = new double[]
      {
        1167.05214527670000,
        -724213.167032060000,
        -17.0738469400920000,
        12020.8247024700000,
        -3232555.0322333000,
        14.9151086135300000,
        -4823.26573615910000,
        405113.405420570000,
        -0.238555575678490000,
        650.175348447980000
      };

    /// <summary>
    /// The trailing labels number the rows n1 to n36 in order. The first integer runs from 0 to 28
    /// and the second from 0 to 36, and several rows share a first integer; for example, three rows
    /// start with 0.
    /// </summary>
    public static RegionCoefficient[] SaturatedTemperatureHSCoefficients = new RegionCoefficient[]
      {
        new RegionCoefficient(0, 0, 0.179882673606601),             // n1
	      new RegionCoefficient(0, 3,-0.267507455199603),             // n2
	      new RegionCoefficient(0, 12, 1.162767226126),               // n3
	      new RegionCoefficient(1, 0, 0.147545428713616),             // n4
	      new RegionCoefficient(1, 1,-0.512871635973248),             // n5
	      new RegionCoefficient(1, 2, 0.421333567697984),             // n6
	      new RegionCoefficient(1, 5, 0.56374952218987),              // n7
	      new RegionCoefficient(2, 0, 0.429274443819153),             // n8
	      new RegionCoefficient(2, 5,-3.35704552142140),              // n9
	      new RegionCoefficient(2, 8,10.8890916499278),               // n10
	      new RegionCoefficient(3, 0,-0.248483390456012),             // n11
	      new RegionCoefficient(3, 2, 0.304153221906390),             // n12
	      new RegionCoefficient(3, 3,-0.494819763939905),             // n13
	      new RegionCoefficient(3, 4, 1.07551674933261),              // n14
	      new RegionCoefficient(4, 0, 0.0733888415457688),            // n15
	      new RegionCoefficient(4, 1, 1.40170545411085e-2),           // n16
	      new RegionCoefficient(5, 1,-0.106110975998808),             // n17
	      new RegionCoefficient(5, 2, 1.68324361811875e-2),           // n18
	      new RegionCoefficient(5, 4, 1.25028363714877),              // n19
	      new RegionCoefficient(5, 16, 1.01316840309509e3),           // n20
	      new RegionCoefficient(6, 6,-1.51791558000712),              // n21
	      new RegionCoefficient(6, 8, 52.4277865990866),              // n22
	      new RegionCoefficient(6, 22, 2.30495545563912e4),           // n23
	      new RegionCoefficient(8, 1, 2.49459806365456e-2),           // n24
	      new RegionCoefficient(10, 20, 2.10796467412137e6),          // n25
	      new RegionCoefficient(10, 36, 3.66836848613065e8),          // n26
	      new RegionCoefficient(12, 24,-1.44814105365163e8),           // n27
	      new RegionCoefficient(14, 1,-1.79276373003590e-3),          // n28
	      new RegionCoefficient(14, 28, 4.89955602100459e9),          // n29
	      new RegionCoefficient(16, 12, 4.71262212070518e2),          // n30
	      new RegionCoefficient(16, 32,-8.29294390198652e10),          // n31
	      new RegionCoefficient(18, 14,-1.71545662263191e3),          // n32
	      new RegionCoefficient(18, 22, 3.55777682973575e6),          // n33
	      new RegionCoefficient(18, 36, 5.86062760258436e11),          // n34
	      new RegionCoefficient(20, 24,-1.29887635078195e7),          // n35
	      new RegionCoefficient(28, 36, 3.17247449371057e10),          // n36
      };
  }
}
