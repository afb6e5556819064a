/*
 * Stores the constant tables that Region2 sums over for region 2 of IAPWS-IF97. They comprise five
 * constants for the 2b/2c boundary, the ideal and residual parts of the dimensionless Gibbs free
 * energy, and the backward polynomials giving temperature from pressure with enthalpy or with
 * entropy in subregions 2a, 2b and 2c. Region2 imports the class with using static and reads the
 * arrays directly, some by index up to a hard-coded count and some by foreach. The count-indexed
 * tables must therefore keep their lengths in step with those loops, while B2bc depends on its
 * element order. Nothing here computes a value.
 */
namespace IAPWS_IF97
{
    /// <summary>
    /// The class has no access modifier, so it is internal to its assembly; its arrays are public
    /// static fields that Region2 reads on every call without caching, so each evaluation uses
    /// whatever values the arrays hold at that moment.
    /// </summary>
    static class Region2Coefficients
    {
        /// <summary>
        /// GetB2bcPressure uses entries 0, 1 and 2 as the constant, linear and quadratic
        /// coefficients of the 2b/2c boundary pressure in MPa, with enthalpy in kJ/kg. Worked: h =
        /// 3500 gives 905.843 − 0.679558·3500 + 0.00012809·3500² = 905.843 − 2378.453 + 1569.103 ≈
        /// 96.49 MPa, so a state at 3.5e6 J/kg switches from 2b to 2c near 96.5 MPa.
        /// </summary>
        public static double[] B2bc = { 0.90584278514723E03, -0.67955786399241E00, 0.12809002730136E-3, 0.26526571908428E04, 0.45257578905948E01 };
        /// <summary>
        /// Nine ideal-gas rows, each the integer exponent J followed by its coefficient n, summed
        /// as n·tau^J; the Region2 loops run to exactly 9. J ranges from −5 to 3, so tau must be
        /// nonzero, which holds for finite positive temperature since tau = 540/T. The J = 0 row is
        /// a constant that every tau-derivative removes, so it shifts only entropy. The J = 1 row
        /// is linear in tau, so it shifts enthalpy, entropy and internal energy but not cp, cv or
        /// the speed of sound.
        /// </summary>
        public static IdealCoefficient[] Ideal =
        {
            new IdealCoefficient(
                0,  -9.6927686500217e0),
            new IdealCoefficient(
                1,    1.0086655968018e1),
            new IdealCoefficient(
               -5,  -.005608791128302e0),
            new IdealCoefficient(
               -4,    0.071452738081455e0),
            new IdealCoefficient(
               -3,   -.40710498223928e0),
            new IdealCoefficient(
               -2,    1.4240819171444e0),
            new IdealCoefficient(
               -1,   -4.383951131945e0),
            new IdealCoefficient(
                2,   -.28408632460772e0),
            new IdealCoefficient(
                3,    0.021268463753307e0)
        };

        public static RegionCoefficient[] Residual =
        {
            new RegionCoefficient(1,  0,  -.0017731742473213e0),
            new RegionCoefficient(1,  1,  -.017834862292358e0),
            new RegionCoefficient(1,  2,  -.045996013696365e0),
            new RegionCoefficient(1,  3,  -.057581259083432e0),
            new RegionCoefficient(1,  6,  -.050325278727930e0),
            new RegionCoefficient(2,  1,  -.0000330326416702030e0),
            new RegionCoefficient(2,  2,  -.000189489875163150e0),
            new RegionCoefficient(2,  4,  -.0039392777243355e0),
            new RegionCoefficient(2,  7,  -.043797295650573e0),
            new RegionCoefficient(2, 36,  -.26674547914087e-4),
            new RegionCoefficient(3,  0,   .204817376923090e-7),
            new RegionCoefficient(3,  1,   .438706672844350e-6),
            new RegionCoefficient(3,  3,  -.0000322776772385700e0),
            new RegionCoefficient(3,  6,  -.0015033924542148e0),
            new RegionCoefficient(3, 35,  -.040668253562649e0),
            new RegionCoefficient(4,  1,  -.788473095593670e-09),
            new RegionCoefficient(4,  2,   .127907178522850e-07),
            new RegionCoefficient(4,  3,   .482253727185070e-06),
            new RegionCoefficient(5,  7,   .229220763376610e-05),
            new RegionCoefficient(6,  3,  -.167147664510610e-10),
            new RegionCoefficient(6, 16,  -.00211714723213550e0),
            new RegionCoefficient(6, 35,  -23.8957419341040e0),
            new RegionCoefficient(7,  0,  -.5905956432427e-17),
            new RegionCoefficient(7, 11,  -.126218088991010e-05),
            new RegionCoefficient(7, 25,   -.038946842435739e0),
            new RegionCoefficient(8,  8,    .11256211360459e-10),
            new RegionCoefficient(8, 36,  -8.2311340897998e0),
            new RegionCoefficient(9, 13,   .198097128020880e-07),
            new RegionCoefficient(10,  4,   .104069652101740e-18),
            new RegionCoefficient(10, 10,  -.102347470959290e-12),
            new RegionCoefficient(10, 14,  -.100181793795110e-08),
            new RegionCoefficient(16, 29,  -.808829086469850e-10),
            new RegionCoefficient(16, 50,   0.106930318794090e0),
            new RegionCoefficient(18, 57,  -0.336622505741710e0),
            new RegionCoefficient(20, 20,   .891858453554210e-24),
            new RegionCoefficient(20, 35,   .306293168762320e-12),
            new RegionCoefficient(20, 48,  -.420024676982080e-5),
            new RegionCoefficient(21, 21,  -.590560296856390e-25),
            new RegionCoefficient(22, 53,   .378269476134570e-5),
            new RegionCoefficient(23, 39,  -.127686089346810e-14),
            new RegionCoefficient(24, 26,   .730876105950610e-28),
            new RegionCoefficient(24, 40,   .554147153507780e-16),
            new RegionCoefficient(24, 58,   -.9436970724121e-6)
        };

        public static RegionCoefficient[] Subregion2aPMassHCoeffs =
        {
            new RegionCoefficient(0, 0, 1089.8952318288),
            new RegionCoefficient(0, 1, 849.51654495535),
            new RegionCoefficient(0, 2, -107.81748091826),
            new RegionCoefficient(0, 3, 33.153654801263),
            new RegionCoefficient(0, 7, -7.4232016790248),
            new RegionCoefficient(0, 20, 11.765048724356),
            new RegionCoefficient(1, 0, 1.844574935579),
            new RegionCoefficient(1, 1, -4.1792700549624),
            new RegionCoefficient(1, 2, 6.2478196935812),
            new RegionCoefficient(1, 3, -17.344563108114),
            new RegionCoefficient(1, 7, -200.58176862096),
            new RegionCoefficient(1, 9, 271.96065473796),
            new RegionCoefficient(1, 11, -455.11318285818),
            new RegionCoefficient(1, 18, 3091.9688604755),
            new RegionCoefficient(1, 44, 252266.40357872),
            new RegionCoefficient(2, 0, -0.0061707422868339),
            new RegionCoefficient(2, 2, -0.31078046629583),
            new RegionCoefficient(2, 7, 11.670873077107),
            new RegionCoefficient(2, 36, 128127984.04046),
            new RegionCoefficient(2, 38, -985549096.23276),
            new RegionCoefficient(2, 40, 2822454697.3002),
            new RegionCoefficient(2, 42, -3594897141.0703),
            new RegionCoefficient(2, 44, 1722734991.3197),
            new RegionCoefficient(3, 24, -13551.334240775),
            new RegionCoefficient(3, 44, 12848734.66465),
            new RegionCoefficient(4, 12, 1.3865724283226),
            new RegionCoefficient(4, 32, 235988.32556514),
            new RegionCoefficient(4, 44, -13105236.545054),
            new RegionCoefficient(5, 32, 7399.9835474766),
            new RegionCoefficient(5, 36, -551966.9703006),
            new RegionCoefficient(5, 42, 3715408.5996233),
            new RegionCoefficient(6, 34, 19127.72923966),
            new RegionCoefficient(6, 44, -415351.64835634),
            new RegionCoefficient(7, 28, -62.459855192507)
        };

        public static RegionDoubleCoefficient[] Subregion2aPMassSCoeffs =
        {
            new RegionDoubleCoefficient(-1.5, -24.0 , -392359.83861984),
            new RegionDoubleCoefficient(-1.5, -23.0 , 515265.7382727),
            new RegionDoubleCoefficient(-1.5, -19.0 , 40482.443161048),
            new RegionDoubleCoefficient(-1.5, -13.0 , -321.93790923902),
            new RegionDoubleCoefficient(-1.5, -11.0 , 96.961424218694),
            new RegionDoubleCoefficient(-1.5, -10.0 , -22.867846371773),
            new RegionDoubleCoefficient(-1.25, -19.0 , -449429.14124357),
            new RegionDoubleCoefficient(-1.25, -15.0 , -5011.8336020166),
            new RegionDoubleCoefficient(-1.25, -6.0 , 0.35684463560015),
            new RegionDoubleCoefficient(-1.0, -26.0 , 44235.33584819),
            new RegionDoubleCoefficient(-1.0, -21.0 , -13673.388811708),
            new RegionDoubleCoefficient(-1.0, -17.0 , 421632.60207864),
            new RegionDoubleCoefficient(-1.0, -16.0 , 22516.925837475),
            new RegionDoubleCoefficient(-1.0, -9.0 , 474.42144865646),
            new RegionDoubleCoefficient(-1.0, -8.0 , -149.31130797647),
            new RegionDoubleCoefficient(-0.75, -15.0 , -197811.26320452),
            new RegionDoubleCoefficient(-0.75, -14.0 , -23554.39947076),
            new RegionDoubleCoefficient(-0.5, -26.0 , -19070.616302076),
            new RegionDoubleCoefficient(-0.5, -13.0 , 55375.669883164),
            new RegionDoubleCoefficient(-0.5, -9.0 , 3829.3691437363),
            new RegionDoubleCoefficient(-0.5, -7.0 , -603.91860580567),
            new RegionDoubleCoefficient(-0.25, -27.0 , 1936.3102620331),
            new RegionDoubleCoefficient(-0.25, -25.0 , 4266.064369861),
            new RegionDoubleCoefficient(-0.25, -11.0 , -5978.0638872718),
            new RegionDoubleCoefficient(-0.25, -6.0 , -704.01463926862),
            new RegionDoubleCoefficient(0.25, 1.0 , 338.36784107553),
            new RegionDoubleCoefficient(0.25, 4.0 , 20.862786635187),
            new RegionDoubleCoefficient(0.25, 8.0 , 0.033834172656196),
            new RegionDoubleCoefficient(0.25, 11.0 , -0.000043124428414893),
            new RegionDoubleCoefficient(0.5, 0.0 , 166.53791356412),
            new RegionDoubleCoefficient(0.5, 1.0 , -139.86292055898),
            new RegionDoubleCoefficient(0.5, 5.0 , -0.78849547999872),
            new RegionDoubleCoefficient(0.5, 6.0 , 0.072132411753872),
            new RegionDoubleCoefficient(0.5, 10.0 , -0.0059754839398283),
            new RegionDoubleCoefficient(0.5, 14.0 , -0.000012141358953904),
            new RegionDoubleCoefficient(0.5, 16.0 , 0.00000023227096733871),
            new RegionDoubleCoefficient(0.75, 0.0 , -10.538463566194),
            new RegionDoubleCoefficient(0.75, 4.0 , 2.0718925496502),
            new RegionDoubleCoefficient(0.75, 9.0 , -0.072193155260427),
            new RegionDoubleCoefficient(0.75, 17.0 , 0.00000020749887081120),
            new RegionDoubleCoefficient(1.0, 7.0 , -0.018340657911379),
            new RegionDoubleCoefficient(1.0, 18.0 , 0.00000029036272348696),
            new RegionDoubleCoefficient(1.25, 3.0 , 0.21037527893619),
            new RegionDoubleCoefficient(1.25, 15.0 , 0.00025681239729999),
            new RegionDoubleCoefficient(1.5, 5.0 , -0.012799002933781),
            new RegionDoubleCoefficient(1.5, 18.0 , -0.0000082198102652018)
        };

        public static RegionCoefficient[] Subregion2bPMassHCoeffs =
        {
            new RegionCoefficient(0, 0, 1489.5041079516),
            new RegionCoefficient(0, 1, 743.07798314034),
            new RegionCoefficient(0, 2, -97.708318797837),
            new RegionCoefficient(0, 12, 2.4742464705674),
            new RegionCoefficient(0, 18, -0.63281320016026),
            new RegionCoefficient(0, 24, 1.1385952129658),
            new RegionCoefficient(0, 28, -0.47811863648625),
            new RegionCoefficient(0, 40, 0.0085208123431544),
            new RegionCoefficient(1, 0, 0.93747147377932),
            new RegionCoefficient(1, 2, 3.3593118604916),
            new RegionCoefficient(1, 6, 3.3809355601454),
            new RegionCoefficient(1, 12, 0.16844539671904),
            new RegionCoefficient(1, 18, 0.73875745236695),
            new RegionCoefficient(1, 24, -0.47128737436186),
            new RegionCoefficient(1, 28, 0.15020273139707),
            new RegionCoefficient(1, 40, -0.002176411421975),
            new RegionCoefficient(2, 2, -0.021810755324761),
            new RegionCoefficient(2, 8, -0.10829784403677),
            new RegionCoefficient(2, 18, -0.046333324635812),
            new RegionCoefficient(2, 40, 0.000071280351959551),
            new RegionCoefficient(3, 1, 0.00011032831789999),
            new RegionCoefficient(3, 2, 0.00018955248387902),
            new RegionCoefficient(3, 12, 0.0030891541160537),
            new RegionCoefficient(3, 24, 0.0013555504554949),
            new RegionCoefficient(4, 2, 0.00000028640237477456),
            new RegionCoefficient(4, 12, -0.000010779857357512),
            new RegionCoefficient(4, 18, -0.000076462712454814),
            new RegionCoefficient(4, 24, 0.000014052392818316),
            new RegionCoefficient(4, 28, -0.000031083814331434),
            new RegionCoefficient(4, 40, -0.0000010302738212103),
            new RegionCoefficient(5, 18, 0.00000028217281635040),
            new RegionCoefficient(5, 24, 0.0000012704902271945),
            new RegionCoefficient(5, 40, 0.000000073803353468292),
            new RegionCoefficient(6, 28, -0.000000011030139238909),
            new RegionCoefficient(7, 2, -8.1456365207833e-14),
            new RegionCoefficient(7, 28, -0.000000000025180545682962),
            new RegionCoefficient(9, 1, -1.7565233969407e-18),
            new RegionCoefficient(9, 40, 0.0000000000000086934156344163)
        };

        public static RegionCoefficient[] Subregion2bPMassSCoeffs =
        {
            new RegionCoefficient(-6, 0, 316876.65083497),
            new RegionCoefficient(-6, 11, 20.864175881858),
            new RegionCoefficient(-5, 0, -398593.99803599),
            new RegionCoefficient(-5, 11, -21.816058518877),
            new RegionCoefficient(-4, 0, 223697.85194242),
            new RegionCoefficient(-4, 1, -2784.1703445817),
            new RegionCoefficient(-4, 11, 9.920743607148),
            new RegionCoefficient(-3, 0, -75197.512299157),
            new RegionCoefficient(-3, 1, 2970.8605951158),
            new RegionCoefficient(-3, 11, -3.4406878548526),
            new RegionCoefficient(-3, 12, 0.38815564249115),
            new RegionCoefficient(-2, 0, 17511.29508575),
            new RegionCoefficient(-2, 1, -1423.7112854449),
            new RegionCoefficient(-2, 6, 1.0943803364167),
            new RegionCoefficient(-2, 10, 0.89971619308495),
            new RegionCoefficient(-1, 0, -3375.9740098958),
            new RegionCoefficient(-1, 1, 471.62885818355),
            new RegionCoefficient(-1, 5, -1.9188241993679),
            new RegionCoefficient(-1, 8, 0.41078580492196),
            new RegionCoefficient(-1, 9, -0.33465378172097),
            new RegionCoefficient(0, 0, 1387.0034777505),
            new RegionCoefficient(0, 1, -406.63326195838),
            new RegionCoefficient(0, 2, 41.72734715961),
            new RegionCoefficient(0, 4, 2.1932549434532),
            new RegionCoefficient(0, 5, -1.0320050009077),
            new RegionCoefficient(0, 6, 0.35882943516703),
            new RegionCoefficient(0, 9, 0.0052511453726066),
            new RegionCoefficient(1, 0, 12.838916450705),
            new RegionCoefficient(1, 1, -2.8642437219381),
            new RegionCoefficient(1, 2, 0.56912683664855),
            new RegionCoefficient(1, 3, -0.099962954584931),
            new RegionCoefficient(1, 7, -0.0032632037778459),
            new RegionCoefficient(1, 8, 0.00023320922576723),
            new RegionCoefficient(2, 0, -0.1533480985745),
            new RegionCoefficient(2, 1, 0.029072288239902),
            new RegionCoefficient(2, 5, 0.00037534702741167),
            new RegionCoefficient(3, 0, 0.0017296691702411),
            new RegionCoefficient(3, 1, -0.00038556050844504),
            new RegionCoefficient(3, 3, -0.000035017712292608),
            new RegionCoefficient(4, 0, -0.000014566393631492),
            new RegionCoefficient(4, 1, 0.0000056420857267269),
            new RegionCoefficient(5, 0, 0.000000041286150074605),
            new RegionCoefficient(5, 1, -0.000000020684671118824),
            new RegionCoefficient(5, 2, 0.0000000016409393674725)
        };

        public static RegionCoefficient[] Subregion2cPMassHCoeffs =
        {
            new RegionCoefficient(-7, 0, -3236839855524.2),
            new RegionCoefficient(-7, 4, 7326335090218.1),
            new RegionCoefficient(-6, 0, 358250899454.47),
            new RegionCoefficient(-6, 2, -583401318515.9),
            new RegionCoefficient(-5, 0, -10783068217.47),
            new RegionCoefficient(-5, 2, 20825544563.171),
            new RegionCoefficient(-2, 0, 610747.83564516),
            new RegionCoefficient(-2, 1, 859777.2253558),
            new RegionCoefficient(-1, 0, -25745.72360417),
            new RegionCoefficient(-1, 2, 31081.088422714),
            new RegionCoefficient(0, 0, 1208.2315865936),
            new RegionCoefficient(0, 1, 482.19755109255),
            new RegionCoefficient(1, 4, 3.7966001272486),
            new RegionCoefficient(1, 8, -10.842984880077),
            new RegionCoefficient(2, 4, -0.04536417267666),
            new RegionCoefficient(6, 0, 1.4559115658698e-13),
            new RegionCoefficient(6, 1, 0.000000000001126159740723),
            new RegionCoefficient(6, 4, -1.7804982240686e-11),
            new RegionCoefficient(6, 10, 0.00000012324579690832),
            new RegionCoefficient(6, 12, -0.0000011606921130984),
            new RegionCoefficient(6, 16, 0.000027846367088554),
            new RegionCoefficient(6, 20, -0.00059270038474176),
            new RegionCoefficient(6, 22, 0.0012918582991878)
        };

        public static RegionCoefficient[] Subregion2cPMassSCoeffs =
        {
            new RegionCoefficient(-2, 0, 909.68501005365),
            new RegionCoefficient(-2, 1, 2404.566708842),
            new RegionCoefficient(-1, 0, -591.6232638713),
            new RegionCoefficient(0, 0, 541.45404128074),
            new RegionCoefficient(0, 1, -270.98308411192),
            new RegionCoefficient(0, 2, 979.76525097926),
            new RegionCoefficient(0, 3, -469.66772959435),
            new RegionCoefficient(1, 0, 14.399274604723),
            new RegionCoefficient(1, 1, -19.104204230429),
            new RegionCoefficient(1, 3, 5.3299167111971),
            new RegionCoefficient(1, 4, -21.252975375934),
            new RegionCoefficient(2, 0, -0.3114733441376),
            new RegionCoefficient(2, 1, 0.60334840894623),
            new RegionCoefficient(2, 2, -0.042764839702509),
            new RegionCoefficient(3, 0, 0.0058185597255259),
            new RegionCoefficient(3, 1, -0.014597008284753),
            new RegionCoefficient(3, 5, 0.0056631175631027),
            new RegionCoefficient(4, 0, -0.000076155864584577),
            new RegionCoefficient(4, 1, 0.00022440342919332),
            new RegionCoefficient(4, 4, -0.000012561095013413),
            new RegionCoefficient(5, 0, 0.00000063323132660934),
            new RegionCoefficient(5, 1, -0.0000020541989675375),
            new RegionCoefficient(5, 2, 0.000000036405370390082),
            new RegionCoefficient(6, 0, -0.0000000029759897789215),
            new RegionCoefficient(6, 1, 0.000000010136618529763),
            new RegionCoefficient(7, 0, 0.0000000000059925719692351),
            new RegionCoefficient(7, 1, -0.000000000020677870105164),
            new RegionCoefficient(7, 3, -0.000000000020874278181886),
            new RegionCoefficient(7, 4, 0.00000000010162166825089),
            new RegionCoefficient(7, 5, -0.00000000016429828281347)
        };
    }
}
