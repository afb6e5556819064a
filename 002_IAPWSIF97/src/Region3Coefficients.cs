namespace IAPWS_IF97
{
	/// <summary>
	/// Contains the coefficients for the various region 3 calculations
	/// </summary>
	static class Region3Coefficients
	{
		/// <summary>
		/// A&nu;h,&tau; & B&nu;h,&tau;: Table 3, page 19 - 22
		/// </summary>
		public static RegionCoefficient[] BEnthalpySpecificVolume = new RegionCoefficient[] {
		   new RegionCoefficient(-12, 0, -2.25196934336318e-09),
		   new RegionCoefficient(-12, 1, 1.40674363313486e-08),
		   new RegionCoefficient(-8, 0, 2.3378408528056e-006),
		   new RegionCoefficient(-8, 1, -3.31833715229001e-005),
		   new RegionCoefficient(-8, 3, 0.00107956778514318),
		   new RegionCoefficient(-8, 6, -0.271382067378863),
		   new RegionCoefficient(-8, 7, 1.07202262490333),
		   new RegionCoefficient(-8, 8, -0.853821329075382),
		   new RegionCoefficient(-6, 0, -2.15214194340526e-005),
		   new RegionCoefficient(-6, 1, 0.00076965608822273),
		   new RegionCoefficient(-6, 2, -0.00431136580433864),
		   new RegionCoefficient(-6, 5, 0.453342167309331),
		   new RegionCoefficient(-6, 6, -0.507749535873652),
		   new RegionCoefficient(-6, 10, -100.475154528389),
		   new RegionCoefficient(-4, 3, -0.219201924648793),
		   new RegionCoefficient(-4, 6, -3.21087965668917),
		   new RegionCoefficient(-4, 10, 607.567815637771),
		   new RegionCoefficient(-3, 0, 0.000557686450685932),
		   new RegionCoefficient(-3, 2, 0.18749904002955),
		   new RegionCoefficient(-2, 1, 0.00905368030448107),
		   new RegionCoefficient(-2, 2, 0.285417173048685),
		   new RegionCoefficient(-1, 0, 0.0329924030996098),
		   new RegionCoefficient(-1, 1, 0.239897419685483),
		   new RegionCoefficient(-1, 4, 4.82754995951394),
		   new RegionCoefficient(-1, 5, -11.8035753702231),
		   new RegionCoefficient(0, 0, 0.169490044091791),
		   new RegionCoefficient(1, 0, -0.0179967222507787),
		   new RegionCoefficient(1, 1, 0.0371810116332674),
		   new RegionCoefficient(2, 2, -0.0536288335065096),
		   new RegionCoefficient(2, 6, 1.6069710109252)
	};

		/// <summary>
		/// A&nu;,s&delta;; : Table 2, page 16 - 19
		/// </summary>
		public static RegionCoefficient[] AEntropySpecificVolume = new RegionCoefficient[] {
			new RegionCoefficient(-12, 10, 79.5544074093975),
			new RegionCoefficient(-12, 12, -2382.6124298459),
			new RegionCoefficient(-12, 14, 17681.3100617787),
			new RegionCoefficient(-10, 4, -0.00110524727080379),
			new RegionCoefficient(-10, 8, -15.3213833655326),
			new RegionCoefficient(-10, 10, 297.544599376982),
			new RegionCoefficient(-10, 20, -35031520.6871242),
			new RegionCoefficient(-8, 5, 0.277513761062119),
			new RegionCoefficient(-8, 6, -0.523964271036888),
			new RegionCoefficient(-8, 14, -148011.182995403),
			new RegionCoefficient(-8, 16, 1600148.99374266),
			new RegionCoefficient(-6, 28, 1708023226634.27),
			new RegionCoefficient(-5, 1, 0.000246866996006494),
			new RegionCoefficient(-4, 5, 1.6532608479798),
			new RegionCoefficient(-3, 2, -0.118008384666987),
			new RegionCoefficient(-3, 4, 2.53798642355900),
			new RegionCoefficient(-2, 3, 0.965127704669424),
			new RegionCoefficient(-2, 8, -28.2172420532826),
			new RegionCoefficient(-1, 1, 0.203224612353823),
			new RegionCoefficient(-1, 2, 1.10648186063513),
			new RegionCoefficient(0, 0, 0.52612794845128),
			new RegionCoefficient(0, 1, 0.277000018736321),
			new RegionCoefficient(0, 3, 1.08153340501132),
			new RegionCoefficient(1, 0, -0.0744127885357893),
			new RegionCoefficient(2, 0, 0.0164094443541384),
			new RegionCoefficient(4, 2, -0.0680468275301065),
			new RegionCoefficient(5, 2, 0.0257988576101640),
			new RegionCoefficient(6, 0, -0.000145749861944416)
	};

		/// <summary>
		/// A&nu;,&theta;&delta;: Table 4, page 21 - 25
		/// </summary>
		public static RegionCoefficient[] AEntropyTemperature = new RegionCoefficient[] {
			new RegionCoefficient(-12, 28, 1500420082.63875),
			new RegionCoefficient(-12, 32, -159397258480.424),
			new RegionCoefficient(-10, 4, 0.000502181140217975),
			new RegionCoefficient(-10, 10, -67.2057767855466),
			new RegionCoefficient(-10, 12, 1450.58545404456),
			new RegionCoefficient(-10, 14, -8238.8953488889),
			new RegionCoefficient(-8, 5, -0.154852214233853),
			new RegionCoefficient(-8, 7, 11.2305046746695),
			new RegionCoefficient(-8, 8, -29.7000213482822),
			new RegionCoefficient(-8, 28, 43856513263.5495),
			new RegionCoefficient(-6, 2, 0.00137837838635464),
			new RegionCoefficient(-6, 6, -2.97478527157462),
			new RegionCoefficient(-6, 32, 9717779473494.13),
			new RegionCoefficient(-5, 0, -0.0000571527767052398),
			new RegionCoefficient(-5, 14, 28830.794977842),
			new RegionCoefficient(-5, 32, -74442828926270.3),
			new RegionCoefficient(-4, 6, 12.8017324848921),
			new RegionCoefficient(-4, 10, -368.275545889071),
			new RegionCoefficient(-4, 36, 6.64768904779177e+15),
			new RegionCoefficient(-2, 1, 0.044935925195888),
			new RegionCoefficient(-2, 4, -4.22897836099655),
			new RegionCoefficient(-1, 1, -0.240614376434179),
			new RegionCoefficient(-1, 6, -4.74341365254924),
			new RegionCoefficient(0, 0, 0.72409399912611),
			new RegionCoefficient(0, 1, 0.923874349695897),
			new RegionCoefficient(0, 4, 3.99043655281015),
			new RegionCoefficient(1, 0, 0.0384066651868009),
			new RegionCoefficient(2, 0, -0.00359344365571848),
			new RegionCoefficient(2, 3, -0.735196448821653),
			new RegionCoefficient(3, 2, 0.188367048396131),
			new RegionCoefficient(8, 0, 0.000141064266818704),
			new RegionCoefficient(8, 1, -0.00257418501496337),
			new RegionCoefficient(10, 2, 0.00123220024851555)
	};

		/// <summary>
		/// A&nu;,h&delta;&pi;
		/// </summary>
		public static RegionCoefficient[] AEnthalpyEntropyPressure = new RegionCoefficient[] {
			new RegionCoefficient(0, 0, 7.70889828326934),
			new RegionCoefficient(0, 1, -26.0835009128688),
			new RegionCoefficient(0, 5, 267.416218930389),
			new RegionCoefficient(1, 0, 17.2221089496844),
			new RegionCoefficient(1, 3, -293.54233214597),
			new RegionCoefficient(1, 4, 614.135601882478),
			new RegionCoefficient(1, 8, -61056.2757725674),
			new RegionCoefficient(1, 14, -65127225.1118219),
			new RegionCoefficient(2, 6, 73591.9313521937),
			new RegionCoefficient(2, 16, -11664650591.4191),
			new RegionCoefficient(3, 0, 35.5267086434461),
			new RegionCoefficient(3, 2, -596.144543825955),
			new RegionCoefficient(3, 3, -475.842430145708),
			new RegionCoefficient(4, 0, 69.6781965359503),
			new RegionCoefficient(4, 1, 335.674250377312),
			new RegionCoefficient(4, 4, 25052.6809130882),
			new RegionCoefficient(4, 5, 146997.380630766),
			new RegionCoefficient(5, 28, 5.38069315091534e+019),
			new RegionCoefficient(6, 28, 1.43619827291346e+021),
			new RegionCoefficient(7, 24, 3.64985866165994e+019),
			new RegionCoefficient(8, 1, -2547.41561156775),
			new RegionCoefficient(10, 32, 2.40120197096563e+027),
			new RegionCoefficient(10, 36, -3.93847464679496e+029),
			new RegionCoefficient(14, 22, 1.47073407024852e+24),
			new RegionCoefficient(18, 28, -4.26391250432059e+031),
			new RegionCoefficient(20, 36, 1.94509340621077e+038),
			new RegionCoefficient(22, 16, 666212132114896000000000.0),
			new RegionCoefficient(22, 28, 7.06777016552858e+033),
			new RegionCoefficient(24, 36, 1.75563621975576e+41),
			new RegionCoefficient(28, 16, 1.08408607429124e+28),
			new RegionCoefficient(28, 36, 7.30872705175151e+43),
			new RegionCoefficient(32, 10, 1.5914584739887e+24),
			new RegionCoefficient(32, 28, 3.77121605943324e+40)
	};

		/// <summary>
		/// A&nu;,h&delta;;
		/// </summary>
		public static RegionCoefficient[] AEnthalpySpecificVolume = new RegionCoefficient[] {
			new RegionCoefficient(-12, 6, 0.00529944062966028),
			new RegionCoefficient(-12, 8, -0.170099690234461),
			new RegionCoefficient(-12, 12, 11.1323814312927),
			new RegionCoefficient(-12, 18, -2178.98123145125),
			new RegionCoefficient(-10, 4, -0.000506061827980875),
			new RegionCoefficient(-10, 7, 0.556495239685324),
			new RegionCoefficient(-10, 10, -9.43672726094016),
			new RegionCoefficient(-8, 5, -0.297856807561527),
			new RegionCoefficient(-8, 12, 93.9353943717186),
			new RegionCoefficient(-6, 3, 0.0192944939465981),
			new RegionCoefficient(-6, 4, 0.421740664704763),
			new RegionCoefficient(-6, 22, -3689141.2628233),
			new RegionCoefficient(-4, 2, -0.00737566847600639),
			new RegionCoefficient(-4, 3, -0.354753242424366),
			new RegionCoefficient(-3, 7, -1.99768169338727),
			new RegionCoefficient(-2, 3, 1.15456297059049),
			new RegionCoefficient(-2, 16, 5683.6687581596),
			new RegionCoefficient(-1, 0, 0.00808169540124668),
			new RegionCoefficient(-1, 1, 0.172416341519307),
			new RegionCoefficient(-1, 2, 1.04270175292927),
			new RegionCoefficient(-1, 3, -0.297691372792847),
			new RegionCoefficient(0, 0, 0.560394465163593),
			new RegionCoefficient(0, 1, 0.275234661176914),
			new RegionCoefficient(1, 0, -0.148347894866012),
			new RegionCoefficient(1, 1, -0.0651142513478515),
			new RegionCoefficient(1, 2, -2.92468715386302),
			new RegionCoefficient(2, 0, 0.0664876096952665),
			new RegionCoefficient(2, 2, 3.52335014263844),
			new RegionCoefficient(3, 0, -0.0146340792313332),
			new RegionCoefficient(4, 2, -2.24503486668184),
			new RegionCoefficient(5, 2, 1.10533464706142),
			new RegionCoefficient(8, 2, -0.0408757344495612)
	};

		/// <summary>
		/// A&nu;,h&theta;&delta;
		/// </summary>
		public static RegionCoefficient[] AEnthalpyTemperature = new RegionCoefficient[] {
			new RegionCoefficient(-12, 0, -0.000000133645667811215),
			new RegionCoefficient(-12, 1, 0.00000455912656802978),
			new RegionCoefficient(-12, 2, -0.0000146294640700979),
			new RegionCoefficient(-12, 6, 0.0063934131297008),
			new RegionCoefficient(-12, 14, 372.783927268847),
			new RegionCoefficient(-12, 16, -7186.54377460447),
			new RegionCoefficient(-12, 20, 573494.7521034),
			new RegionCoefficient(-12, 22, -2675693.29111439),
			new RegionCoefficient(-10, 1, -0.0000334066283302614),
			new RegionCoefficient(-10, 5, -0.0245479214069597),
			new RegionCoefficient(-10, 12, 47.8087847764996),
			new RegionCoefficient(-8, 0, 0.00000764664131818904),
			new RegionCoefficient(-8, 2, 0.00128350627676972),
			new RegionCoefficient(-8, 4, 0.0171219081377331),
			new RegionCoefficient(-8, 10, -8.51007304583213),
			new RegionCoefficient(-5, 2, -0.0136513461629781),
			new RegionCoefficient(-3, 0, -0.00000384460997596657),
			new RegionCoefficient(-2, 1, 0.00337423807911655),
			new RegionCoefficient(-2, 3, -0.551624873066791),
			new RegionCoefficient(-2, 4, 0.729202277107470),
			new RegionCoefficient(-1, 0, -0.00992522757376041),
			new RegionCoefficient(-1, 2, -0.119308831407288),
			new RegionCoefficient(0, 0, 0.793929190615421),
			new RegionCoefficient(0, 1, 0.454270731799386),
			new RegionCoefficient(1, 1, 0.20999859125991),
			new RegionCoefficient(3, 0, -0.00642109823904738),
			new RegionCoefficient(3, 1, -0.023515586860454),
			new RegionCoefficient(4, 0, 0.00252233108341612),
			new RegionCoefficient(4, 3, -0.00764885133368119),
			new RegionCoefficient(10, 4, 0.0136176427574291),
			new RegionCoefficient(12, 5, -0.0133027883575669)
	};

	/// <summary>
	/// A&nu;,T&delta;; & B&nu;,T&delta;;: Table 5, page 26
	/// </summary>
		public static RegionCoefficient[] BEntropySpecificVolume = new RegionCoefficient[] {
			new RegionCoefficient(-12, 0, 0.0000591599780322238),
			new RegionCoefficient(-12, 1, -0.00185465997137856),
			new RegionCoefficient(-12, 2, 0.0104190510480013),
			new RegionCoefficient(-12, 3, 0.00598647302038590),
			new RegionCoefficient(-12, 5, -0.771391189901699),
			new RegionCoefficient(-12, 6, 1.72549765557036),
			new RegionCoefficient(-10, 0, -0.000467076079846526),
			new RegionCoefficient(-10, 1, 0.0134533823384439),
			new RegionCoefficient(-10, 2, -0.0808094336805495),
			new RegionCoefficient(-10, 4, 0.508139374365767),
			new RegionCoefficient(-8, 0, 0.00128584643361683),
			new RegionCoefficient(-5, 1, -1.63899353915435),
			new RegionCoefficient(-5, 2, 5.86938199318063),
			new RegionCoefficient(-5, 3, -2.92466667918613),
			new RegionCoefficient(-4, 0, -0.00614076301499537),
			new RegionCoefficient(-4, 1, 5.76199014049172),
			new RegionCoefficient(-4, 2, -12.1613320606788),
			new RegionCoefficient(-4, 3, 1.67637540957944),
			new RegionCoefficient(-3, 1, -7.44135838773463),
			new RegionCoefficient(-2, 0, 0.0378168091437659),
			new RegionCoefficient(-2, 1, 4.01432203027688),
			new RegionCoefficient(-2, 2, 16.0279837479185),
			new RegionCoefficient(-2, 3, 3.17848779347728),
			new RegionCoefficient(-2, 4, -3.58362310304853),
			new RegionCoefficient(-2, 12, -1159952.60446827),
			new RegionCoefficient(0, 0, 0.199256573577909),
			new RegionCoefficient(0, 1, -0.122270624794624),
			new RegionCoefficient(0, 2, -19.1449143716586),
			new RegionCoefficient(1, 0, -0.0150448002905284),
			new RegionCoefficient(1, 2, 14.6407900162154),
			new RegionCoefficient(2, 2, -3.27477787188230)
	};

		/// <summary>
		/// A&nu;,T&theta;: Table 6, page 29 & B&nu;,T&theta;: Table 7, page 31
		/// </summary>
		public static RegionCoefficient[] BEntropyTemperature = new RegionCoefficient[] {
			new RegionCoefficient(-12, 1, 0.52711170160166),
			new RegionCoefficient(-12, 3, -40.1317830052742),
			new RegionCoefficient(-12, 4, 153.020073134484),
			new RegionCoefficient(-12, 7, -2247.99398218827),
			new RegionCoefficient(-8, 0, -0.193993484669048),
			new RegionCoefficient(-8, 1, -1.40467557893768),
			new RegionCoefficient(-8, 3, 42.6799878114024),
			new RegionCoefficient(-6, 0, 0.752810643416743),
			new RegionCoefficient(-6, 2, 22.6657238616417),
			new RegionCoefficient(-6, 4, -622.873556909932),
			new RegionCoefficient(-5, 0, -0.660823667935396),
			new RegionCoefficient(-5, 1, 0.841267087271658),
			new RegionCoefficient(-5, 2, -25.3717501764397),
			new RegionCoefficient(-5, 4, 485.708963532948),
			new RegionCoefficient(-5, 6, 880.531517490555),
			new RegionCoefficient(-4, 12, 2650155.92794626),
			new RegionCoefficient(-3, 1, -0.359287150025783),
			new RegionCoefficient(-3, 6, -656.991567673753),
			new RegionCoefficient(-2, 2, 2.41768149185367),
			new RegionCoefficient(0, 0, 0.856873461222588),
			new RegionCoefficient(2, 1, 0.655143675313458),
			new RegionCoefficient(3, 1, -0.213535213206406),
			new RegionCoefficient(4, 0, 0.00562974957606348),
			new RegionCoefficient(5, 24, -316955725450471.0),
			new RegionCoefficient(6, 0, -0.000699997000152457),
			new RegionCoefficient(8, 3, 0.0119845803210767),
			new RegionCoefficient(12, 1, 0.0000193848122022095),
			new RegionCoefficient(14, 2, -0.0000215095749182309)
	   };

		/// <summary>
		/// B&nu;,h&delta;&pi; Table 8, page 32 - 33
		/// </summary>
		public static RegionCoefficient[] BEnthalpyEntropyPressure = new RegionCoefficient[] {
			new RegionCoefficient(-12, 2, 1.25244360717979e-13),
			new RegionCoefficient(-12, 10, -0.0126599322553713),
			new RegionCoefficient(-12, 12, 5.06878030140626),
			new RegionCoefficient(-12, 14, 31.7847171154202),
			new RegionCoefficient(-12, 20, -391041.161399932),
			new RegionCoefficient(-10, 2, -0.0000000000975733406392044),
			new RegionCoefficient(-10, 10, -18.6312419488279),
			new RegionCoefficient(-10, 14, 510.973543414101),
			new RegionCoefficient(-10, 18, 373847.005822362),
			new RegionCoefficient(-8, 2, 0.0000000299804024666572),
			new RegionCoefficient(-8, 8, 20.0544393820342),
			new RegionCoefficient(-6, 2, -0.00000498030487662829),
			new RegionCoefficient(-6, 6, -10.230180636003),
			new RegionCoefficient(-6, 7, 55.2819126990325),
			new RegionCoefficient(-6, 8, -206.211367510878),
			new RegionCoefficient(-5, 10, -7940.12232324823),
			new RegionCoefficient(-4, 4, 7.82248472028153),
			new RegionCoefficient(-4, 5, -58.6544326902468),
			new RegionCoefficient(-4, 8, 3550.73647696481),
			new RegionCoefficient(-3, 1, -0.000115303107290162),
			new RegionCoefficient(-3, 3, -1.75092403171802),
			new RegionCoefficient(-3, 5, 257.98168774816),
			new RegionCoefficient(-3, 6, -727.048374179467),
			new RegionCoefficient(-2, 0, 0.000121644822609198),
			new RegionCoefficient(-2, 1, 0.0393137871762692),
			new RegionCoefficient(-1, 0, 0.00704181005909296),
			new RegionCoefficient(0, 3, -82.910820069811),
			new RegionCoefficient(2, 0, -0.26517881813125),
			new RegionCoefficient(2, 1, 13.7531682453991),
			new RegionCoefficient(5, 0, -52.2394090753046),
			new RegionCoefficient(6, 1, 2405.56298941048),
			new RegionCoefficient(8, 1, -22736.1631268929),
			new RegionCoefficient(10, 1, 89074.6343932567),
			new RegionCoefficient(14, 3, -23923456.5822486),
			new RegionCoefficient(14, 7, 5687958081.29714)
	};

		/// <summary>
		/// B&nu;,&omega;&theta; Table 9, page 34
		/// </summary>
		public static RegionCoefficient[] BEnthalpyTemperature = new RegionCoefficient[] {
			new RegionCoefficient(-12, 0, 0.0000323254573644920),
			new RegionCoefficient(-12, 1, -0.000127575556587181),
			new RegionCoefficient(-10, 0, -0.000475851877356068),
			new RegionCoefficient(-10, 1, 0.00156183014181602),
			new RegionCoefficient(-10, 5, 0.105724860113781),
			new RegionCoefficient(-10, 10, -85.8514221132534),
			new RegionCoefficient(-10, 12, 724.140095480911),
			new RegionCoefficient(-8, 0, 0.00296475810273257),
			new RegionCoefficient(-8, 1, -0.00592721983365988),
			new RegionCoefficient(-8, 2, -0.0126305422818666),
			new RegionCoefficient(-8, 4, -0.115716196364853),
			new RegionCoefficient(-8, 10, 84.9000969739595),
			new RegionCoefficient(-6, 0, -0.0108602260086615),
			new RegionCoefficient(-6, 1, 0.0154304475328851),
			new RegionCoefficient(-6, 2, 0.0750455441524466),
			new RegionCoefficient(-4, 0, 0.0252520973612982),
			new RegionCoefficient(-4, 1, -0.0602507901232996),
			new RegionCoefficient(-3, 5, -3.07622221350501),
			new RegionCoefficient(-2, 0, -0.0574011959864879),
			new RegionCoefficient(-2, 4, 5.03471360939849),
			new RegionCoefficient(-1, 2, -0.925081888584834),
			new RegionCoefficient(-1, 4, 3.91733882917546),
			new RegionCoefficient(-1, 6, -77.314600713019),
			new RegionCoefficient(-1, 10, 9493.08762098587),
			new RegionCoefficient(-1, 14, -1410437.19679409),
			new RegionCoefficient(-1, 16, 8491662.30819026),
			new RegionCoefficient(0, 0, 0.861095729446704),
			new RegionCoefficient(0, 2, 0.32334644281172),
			new RegionCoefficient(1, 1, 0.873281936020439),
			new RegionCoefficient(3, 1, -0.436653048526683),
			new RegionCoefficient(5, 1, 0.286596714529479),
			new RegionCoefficient(6, 1, -0.131778331276228),
			new RegionCoefficient(8, 1, 0.00676682064330275)
			};
		/// <summary>
		/// Coefficients for pressure-energy relationship at each coodinate
		/// </summary>
		public static RegionCoefficient[] Coefficients = new RegionCoefficient[] {
													new RegionCoefficient(int.MinValue, int.MinValue, 1.0658070028513),
													new RegionCoefficient(0, 0, -15.732845290239),
													new RegionCoefficient(0, 1, 20.944396974307),
													new RegionCoefficient(0, 2, -7.6867707878716),
													new RegionCoefficient(0, 7, 2.61859477879540),
													new RegionCoefficient(0, 10, -2.80807811486200),
													new RegionCoefficient(0, 12, 1.2053369696517),
													new RegionCoefficient(0, 23, -0.0084566812812502),
													new RegionCoefficient(1, 2, -1.2654315477714),
													new RegionCoefficient(1, 6, -1.1524407806681),
													new RegionCoefficient(1, 15, 0.88521043984318),
													new RegionCoefficient(1, 17, -0.64207765181607),
													new RegionCoefficient(2, 0, 0.38493460186671),
													new RegionCoefficient(2, 2, -0.85214708824206),
													new RegionCoefficient(2, 6, 4.8972281541877),
													new RegionCoefficient(2, 7, -3.0502617256965),
													new RegionCoefficient(2, 22, 0.0394205368791540),
													new RegionCoefficient(2, 26, 0.12558408424308),
													new RegionCoefficient(3, 0, -0.2799932969871),
													new RegionCoefficient(3, 2, 1.389979956946),
													new RegionCoefficient(3, 4, -2.018991502357),
													new RegionCoefficient(3, 16, -0.0082147637173963),
													new RegionCoefficient(3, 26, -0.47596035734923),
													new RegionCoefficient(4, 0, 0.0439840744735),
													new RegionCoefficient(4, 2, -0.44476435428739),
													new RegionCoefficient(4, 4, 0.90572070719733),
													new RegionCoefficient(4, 26, 0.70522450087967),
													new RegionCoefficient(5, 1, 0.10770512626332),
													new RegionCoefficient(5, 3, -0.32913623258954),
													new RegionCoefficient(5, 26, -0.50871062041158),
													new RegionCoefficient(6, 0, -0.0221754008730960),
													new RegionCoefficient(6, 2, 0.094260751665092),
													new RegionCoefficient(6, 26, 0.16436278447961),
													new RegionCoefficient(7, 2, -0.013503372241348),
													new RegionCoefficient(8, 26, -0.014834345352472),
													new RegionCoefficient(9, 2, 0.00057922953628084),
													new RegionCoefficient(9, 26, 0.0032308904703711),
													new RegionCoefficient(10, 0, 0.0000809648029962150),
													new RegionCoefficient(10, 1, -0.00016557679795037),
													new RegionCoefficient(11, 26, -0.000044923899061815)
		};
		/// <summary>
		/// Vapour saturation line enthalpy-entropy(hg = f(s)) coefficients: Table 12 on page 36
		/// </summary>
		public static double[] H3ab = new double[]{ 2014.64004206875, 3.74696550136983, -0.0219921901054187, 0.000087513168600995 };

		/// <summary>
		/// Saturation pressure as a function of massEnthalpy
		/// </summary>
		public static RegionCoefficient[] P3aSatHMass = new RegionCoefficient[] {
										new RegionCoefficient(0, 0, 0.600073641753024),
										new RegionCoefficient(1, 1, -9.36203654849857),
										new RegionCoefficient(1, 3, 24.6590798594147),
										new RegionCoefficient(1, 4, -107.014222858224),
										new RegionCoefficient(1, 36, -91582131580576.8),
										new RegionCoefficient(5, 3, -8623.32011700662),
										new RegionCoefficient(7, 0, -23.5837344740032),
										new RegionCoefficient(8, 24, 2.52304969384128e+17),
										new RegionCoefficient(14, 16, -3.89718771997719e+18),
										new RegionCoefficient(20, 16, -33377571364529600000000.0),
										new RegionCoefficient(22, 3, 35649946963.6328),
										new RegionCoefficient(24, 18, -1.48547544720641e+26),
										new RegionCoefficient(28, 8, 3.30611514838798e+18),
										new RegionCoefficient(36, 24, 8.13641294467829e+37)
		};

		/// <summary>
		/// Saturation pressure as a function of massEntropy
		/// </summary>
		public static RegionCoefficient[] P3aSatSMass = new RegionCoefficient[] {
										new RegionCoefficient(0, 0, 0.639767553612785),
										new RegionCoefficient(1, 1, -12.9727445396014),
										new RegionCoefficient(1, 32, -2245951258484030.0),
										new RegionCoefficient(4, 7, 1774667.41801846),
										new RegionCoefficient(12, 4, 7170793495.71538),
										new RegionCoefficient(12, 14, -378829107169011000.0),
										new RegionCoefficient(16, 36, -9.55586736431328e+34),
										new RegionCoefficient(24, 10, 1.87269814676188e+23),
										new RegionCoefficient(28, 0, 119254746466.473),
										new RegionCoefficient(32, 18, 1.10649277244882e+36)
		};
	}

}
