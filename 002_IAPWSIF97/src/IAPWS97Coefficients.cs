using FluidPropertiesCore;

namespace IAPWS_IF97
{
    /// <summary>
    /// Coefficient tables for the backward and boundary equations. Each entry holds an exponent
    /// pair and a coefficient, whose order is spelled out in each array's summary. The tables are
    /// public static arrays, not readonly, so any code in the assembly can overwrite an element and
    /// change every later result. The exponents may be negative, which the power helper must
    /// accept, and a zero base with a negative exponent gives an infinity.
    /// </summary>
    static class IAPWS97Coefficients
    {
		/// <summary>
		/// <para>The coefficients in the base equation for the calculation of the specific entropy for the saturated liquid</para> 
		/// <para>The format in this array is:</para>
		/// <list type="bullet">
		/// <item>
		/// <para>n, The coefficient</para>
		/// </item>
		/// <item>
		/// <para>I, The exponent of (7 – π)</para>
		/// </item>
		/// <item>
		/// <para>J, The exponent of (θ – 1.222)</para>
		/// </item>
		/// </list>
		/// </summary>
        public static RegionCoefficient[] H1LiquidEntropyCoefficients = new RegionCoefficient[]{
            new RegionCoefficient(0, 14, 0.332171191705237),
            new RegionCoefficient(0, 36, 0.000611217706323496),
            new RegionCoefficient(1, 3, -8.82092478906822),
            new RegionCoefficient(1, 16, -0.45562819254325),
            new RegionCoefficient(2, 0, -2.63483840850452e-005),
            new RegionCoefficient(2, 5, -22.3949661148062),
            new RegionCoefficient(3, 4, -4.28398660164013),
            new RegionCoefficient(3, 36, -0.616679338856916),
            new RegionCoefficient(4, 4, -14.682303110404),
            new RegionCoefficient(4, 16, 284.523138727299),
            new RegionCoefficient(4, 24, -113.398503195444),
            new RegionCoefficient(5, 18, 1156.71380760859),
            new RegionCoefficient(5, 24, 395.551267359325),
            new RegionCoefficient(7, 1, -1.54891257229285),
            new RegionCoefficient(8, 4, 19.4486637751291),
            new RegionCoefficient(12, 2, -3.57915139457043),
            new RegionCoefficient(12, 4, -3.35369414148819),
            new RegionCoefficient(14, 1, -0.66442679633246),
            new RegionCoefficient(14, 22, 32332.1885383934),
            new RegionCoefficient(16, 10, 3317.66744667084),
            new RegionCoefficient(20, 12, -22350.1257931087),
            new RegionCoefficient(20, 28, 5739538.75852936),
            new RegionCoefficient(22, 8, 173.226193407919),
            new RegionCoefficient(24, 3, -0.0363968822121321),
            new RegionCoefficient(28, 0, 8.34596332878346e-007),
            new RegionCoefficient(32, 6, 5.03611916682674),
            new RegionCoefficient(32, 8, 65.5444787064505),
        };


        /// <summary>
		/// <para>The coefficients in the base equation for the calculation of the specific entropy for the saturated vapour, region 2a and 2b </para>
		/// <para>The format in this array is:</para>
		/// <list type="bullet">
		/// <item>
		/// <para>n, The coefficient</para>
		/// </item>
		/// <item>
		/// <para>I, The exponent of τ</para>
		/// </item>
		/// <item>
		/// <para>J, Tthe exponent of π</para>
		/// </item>
		/// </list>
		/// </summary>
		public static RegionCoefficient[] H2abVapourEntropyCoefficients = new RegionCoefficient[]{
			new RegionCoefficient(1, 8, -524.581170928788),
			new RegionCoefficient(1, 24, -9269472.18142218),
			new RegionCoefficient(2, 4, -237.385107491666),
			new RegionCoefficient(2, 32, 21077015581.2776),
			new RegionCoefficient(4, 1, -23.9494562010986),
			new RegionCoefficient(4, 2, 221.802480294197),
			new RegionCoefficient(7, 7, -5104725.33393438),
			new RegionCoefficient(8, 5, 1249813.96109147),
			new RegionCoefficient(8, 12, 2000084369.96201),
			new RegionCoefficient(10, 1, -815.158509791035),
			new RegionCoefficient(12, 0, -157.612685637523),
			new RegionCoefficient(12, 7, -11420042233.2791),
			new RegionCoefficient(18, 10, 6623646807768720),
			new RegionCoefficient(20, 12, -2.27622818296144E+18),
			new RegionCoefficient(24, 32, -1.71048081348406E+31),
			new RegionCoefficient(28, 8, 6607887669380910),
			new RegionCoefficient(28, 12, 1.66320055886021E+22),
			new RegionCoefficient(28, 20, -2.18003784381501E+29),
			new RegionCoefficient(28, 22, -7.87276140295618E+29),
			new RegionCoefficient(28, 24, 1.51062329700346E+31),
			new RegionCoefficient(32, 2, 7957321.70300541),
			new RegionCoefficient(32, 7, 1319576473553470),
			new RegionCoefficient(32, 12, -3.2509706829914E+23),
			new RegionCoefficient(32, 14, -4.18600611419248E+25),
			new RegionCoefficient(32, 24, 2.97478906557467E+34),
			new RegionCoefficient(36, 10, -9.53588761745473E+19),
			new RegionCoefficient(36, 12, 1.66957699620939E+24),
			new RegionCoefficient(36, 20, -1.75407764869978E+32),
			new RegionCoefficient(36, 22, 3.47581490626396E+34),
			new RegionCoefficient(36, 28, -7.10971318427851E+38),
		};

		/// <summary>
		/// <para>The coefficients in the base equation for the calculation of the specific entropy for the saturated vapour, region 2c and 3b</para>
		/// <para>The format in this array is:</para>
		/// <list type="bullet">
		/// <item>
		/// <para>n, The coefficient</para>
		/// </item>
		/// <item>
		/// <para>I, The exponent of τ</para>
		/// </item>
		/// <item>
		/// <para>J, The exponent of π</para>
		/// </item>
		/// </list>
		/// </summary>
        public static RegionCoefficient[] H2c3bVapourEntropyCoefficients = new RegionCoefficient[]{
            new RegionCoefficient(0, 0, 1.04351280732769),
            new RegionCoefficient(0, 3, -2.27807912708513),
            new RegionCoefficient(0, 4, 1.80535256723202),
            new RegionCoefficient(1, 0, 0.420440834792042),
            new RegionCoefficient(1, 12, -105721.24483466),
            new RegionCoefficient(5, 36, 4.36911607493884E+24),
            new RegionCoefficient(6, 12, -3.28032702839753E+11),
            new RegionCoefficient(7, 16, -6786867608042700.0),
            new RegionCoefficient(8, 2, 7439.57464645363),
            new RegionCoefficient(8, 20, -3.56896445355761E+19),
            new RegionCoefficient(12, 32, 1.67590585186801E+31),
            new RegionCoefficient(16, 36, -3.55028625419105E+37),
            new RegionCoefficient(22, 2, 3.96611982166538E+11),
            new RegionCoefficient(22, 32, -4.14716268484468E+40),
            new RegionCoefficient(24, 7, 3.59080103867382E+18),
            new RegionCoefficient(36, 20, -1.16994334851995E+40),
        };

		/// <summary>
		/// <para>The coefficients in the base equation for the calculation of the specific entropy for the subcooled liquid (region 3a)</para>
		/// <para>The format in this array is:</para>
		/// <list type="bullet">
		/// <item>
		/// <para>n, The coefficient</para>
		/// </item>
		/// <item>
		/// <para>I, The exponent of (δ - 0.627)</para>
		/// </item>
		/// <item>
		/// <para>J, The exponent of (τ - 0.753)</para>
		/// </item>
		/// </list>
		/// </summary>
		public static RegionCoefficient[] H3aLiquidEntropyCoefficients = new RegionCoefficient[]{
			new RegionCoefficient(0, 1, 0.822673364673336),
			new RegionCoefficient(0, 4, 0.181977213534479),
			new RegionCoefficient(0, 10, -0.0112000260313624),
			new RegionCoefficient(0, 16, -0.000746778287048033),
			new RegionCoefficient(2, 1, -0.179046263257381),
			new RegionCoefficient(3, 36, 0.0424220110836657),
			new RegionCoefficient(4, 3, -0.341355823438768),
			new RegionCoefficient(4, 16, -2.09881740853565),
			new RegionCoefficient(5, 20, -8.22477343323596),
			new RegionCoefficient(5, 36, -4.99684082076008),
			new RegionCoefficient(6, 4, 0.191413958471069),
			new RegionCoefficient(7, 2, 0.0581062241093136),
			new RegionCoefficient(7, 28, -1655.05498701029),
			new RegionCoefficient(7, 32, 1588.70443421201),
			new RegionCoefficient(10, 14, -85.0623535172818),
			new RegionCoefficient(10, 32, -31771.4386511207),
			new RegionCoefficient(10, 36, -94589.0406632871),
			new RegionCoefficient(32, 0, -1.3927384708869e-006),
			new RegionCoefficient(32, 6, 0.63105253224098),
		};

		/// <summary>
		/// <para>The coefficients in the base equation for the calculation of the specific entropy for Boundary B13</para>
		/// <para>The format in this array is:</para>
		/// <list type="bullet">
		/// <item>
		/// <para>n, The coefficient</para>
		/// </item>
		/// <item>
		/// <para>I, The exponent of π</para>
		/// </item>
		/// <item>
		/// <para>J, The exponent of (θ - 1)</para>
		/// </item>
		/// </list>
		/// </summary>
		public static RegionCoefficient[] HB13EntropyCoefficients = new RegionCoefficient[]{
			new RegionCoefficient(0, 0, 0.913965547600543),
			new RegionCoefficient(1, -2, -4.30944856041991e-005),
			new RegionCoefficient(1, 2, 60.3235694765419),
			new RegionCoefficient(3, -12, 1.17518273082168e-018),
			new RegionCoefficient(5, -4, 0.220000904781292),
			new RegionCoefficient(6, -3, -69.0815545851641),
		};

        /// <summary>
		/// <para>The coefficients in the formula for the calculation of boundary region 2/3</para>
		/// </summary>
		public static RegionCoefficient[] TB23EnthalpyEntropyCoefficients = new RegionCoefficient[]{
				new RegionCoefficient(-12, 10, 0.00062909626082981),
				new RegionCoefficient(-10, 8, -0.000823453502583165),
				new RegionCoefficient(-8, 3, 5.15446951519474e-008),
				new RegionCoefficient(-4, 4, -1.17565945784945),
				new RegionCoefficient(-3, 3, 3.48519684726192),
				new RegionCoefficient(-2, -6, -5.07837382408313e-012),
				new RegionCoefficient(-2, 2, -2.84637670005479),
				new RegionCoefficient(-2, 3, -2.36092263939673),
				new RegionCoefficient(-2, 4, 6.01492324973779),
				new RegionCoefficient(0, 0, 1.48039650824546),
				new RegionCoefficient(1, -3, 0.000360075182221907),
				new RegionCoefficient(1, -2, -0.0126700045009952),
				new RegionCoefficient(1, 10, -1.22184332521413E+06),
				new RegionCoefficient(3, -2, 0.149276502463272),
				new RegionCoefficient(3, -1, 0.698733471798484),
				new RegionCoefficient(5, -5, -0.0252207040114321),
				new RegionCoefficient(6, -6, 0.0147151930985213),
				new RegionCoefficient(6, -3, -1.08618917681849),
				new RegionCoefficient(8, -8, -0.000936875039816322),
				new RegionCoefficient(8, -2, 81.9877897570217),
				new RegionCoefficient(8, -1, -182.041861521835),
				new RegionCoefficient(12, -12, 2.61907376402688e-006),
				new RegionCoefficient(12, -1, -29162.6417025961),
				new RegionCoefficient(14, -12, 1.40660774926165e-005),
				new RegionCoefficient(14, 1, 7.83237062349385E+06),
			};

    }
}
