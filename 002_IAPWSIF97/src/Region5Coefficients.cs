namespace IAPWS_IF97
{
    /// <summary>
    /// Coefficient tables for the region 5 equations. Region5 loops over exactly six ideal and six
    /// residual terms.
    /// </summary>
    static class Region5Coefficients
    {
        /// <summary>
        /// Six ideal-gas terms, exponent Jo of tau and coefficient no.
        /// </summary>
        public static IdealCoefficient[] Ideal =
        {
            new IdealCoefficient( 0, -0.13179983674201e2),
            new IdealCoefficient( 1,  0.68540841634434e1),
            new IdealCoefficient(-3, -0.24805148933466e-1),
            new IdealCoefficient(-2,  0.36901534980333e0),
            new IdealCoefficient(-1, -0.31161318213925e1),
            new IdealCoefficient( 2, -0.32961626538917e0)
        };

        /// <summary>
        /// Six residual terms, exponents I of pi and J of tau.
        /// </summary>
        public static RegionCoefficient[] Residual =
        {
            new RegionCoefficient(1, 1,  0.15736404855259e-2),
            new RegionCoefficient(1, 2,  0.90153761673944e-3),
            new RegionCoefficient(1, 3, -0.50270077677648e-2),
            new RegionCoefficient(2, 3,  0.22440037409485e-5),
            new RegionCoefficient(2, 9, -0.41163275453471e-5),
            new RegionCoefficient(3, 7,  0.37918693236669e-7)
        };

        /// <summary>
        /// Width in Pa of the pressure band that each row of ABCParameters covers.
        /// </summary>
        public const double PressureStepSize = 5e6;

        /// <summary>
        /// Index of the last row; higher pressures use it too.
        /// </summary>
        public const int MaxABCParameterIndex = 9;

        /// <summary>
        /// Starting guess for T(p, s): T = A + B s + C s^2, each of A, B and C a polynomial in the
        /// pressure in Pa (index j multiplies p^j). Least-squares fits of this part's own region 5
        /// entropy over 1073.15 to 2273.15 K; row 0 reaches down to the lowest pressures, where the
        /// guess is rough and the bracket search of GetTemperaturePMassEntropy does the rest.
        /// </summary>
        public static ABC[] ABCParameters =
        {
            new ABC(new double[] { -4697.0136941301025, 0.014272935622982371, -3.0942693509502036E-09 },
                new double[] { 0.98162385620450665, -3.3145474141023851E-06, 7.1238883339630376E-13 },
                new double[] { -3.6909208045846028E-05, 1.9413703610900641E-10, -4.1052462752899146E-17 }),
            new ABC(new double[] { 2584.9406765811518, -1.0648394677161088E-05, -1.0110563331059764E-12 },
                new double[] { -0.81147949783107864, -1.2348341911903003E-09, 4.3450377325769648E-16 },
                new double[] { 7.5661461318424764E-05, 1.270926286789053E-12, -6.7766005277230071E-20 }),
            new ABC(new double[] { 2528.9755675958691, -1.8889624680131311E-05, 5.37131292984332E-13 },
                new double[] { -0.80931966444089565, 3.3376068342597136E-09, -8.6110689930834667E-17 },
                new double[] { 7.7903494958484533E-05, 4.86086032956863E-13, -8.9057324224546664E-21 }),
            new ABC(new double[] { 2443.2598009639437, -9.9901247722749663E-06, 3.3042503583524585E-13 },
                new double[] { -0.79425335545571429, 2.006597465877294E-09, -6.5886219087555566E-17 },
                new double[] { 7.8491780075161128E-05, 3.5954255836695553E-13, -2.9602656880280316E-21 }),
            new ABC(new double[] { 2369.5612569829686, -3.280251877512593E-06, 1.7962354214348378E-13 },
                new double[] { -0.77967289468941015, 7.3017726900580179E-10, -3.865547752335603E-17 },
                new double[] { 7.8701574239486681E-05, 3.2521331202915165E-13, -1.7534490962900759E-21 }),
            new ABC(new double[] { 2306.7574909656082, 1.5004378501029028E-06, 8.8902110051826209E-14 },
                new double[] { -0.766402428622781, -2.6316513217947931E-10, -2.0166750653717516E-17 },
                new double[] { 7.87506930997361E-05, 3.1614239976536851E-13, -1.466513437162405E-21 }),
            new ABC(new double[] { 2255.4155837835856, 4.8124319788437723E-06, 3.5542910063951911E-14 },
                new double[] { -0.75510394437931561, -9.84937883685663E-10, -8.6622857561904544E-18 },
                new double[] { 7.8761503915767837E-05, 3.13013980668533E-13, -1.3734536420787565E-21 }),
            new ABC(new double[] { 2208.9937776234897, 7.4034638396019738E-06, -6.06605001477356E-16 },
                new double[] { -0.744396915993742, -1.5791989714677969E-09, -4.2070194420910327E-19 },
                new double[] { 7.8692292878138013E-05, 3.1562063093487411E-13, -1.3912963561533422E-21 }),
            new ABC(new double[] { 2172.4974066449822, 9.1887114903844875E-06, -2.2431740121822156E-14 },
                new double[] { -0.73574319538229072, -2.0006475528817378E-09, 4.7077013488091214E-18 },
                new double[] { 7.8664945449099413E-05, 3.16132117875695E-13, -1.3868739224074207E-21 }),
            new ABC(new double[] { 2138.8855080582894, 1.0656847371277054E-05, -3.8463799918700044E-14 },
                new double[] { -0.72743911024780994, -2.3623935185378972E-09, 8.6469763442305644E-18 },
                new double[] { 7.85891645012617E-05, 3.1894192399204988E-13, -1.4118828293736343E-21 }),
        };
    }
}
