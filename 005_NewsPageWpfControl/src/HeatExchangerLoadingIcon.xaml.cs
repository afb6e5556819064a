/*
 * Drives a sequenced loading animation by computing the begin times and durations of named
 * timelines from dependency properties. CircleAnimationDuration is split into a straight part and
 * a half-circle part. Five line animations then run end to end across
 * ExchangerLineAnimationDuration, and PauseTimeline and the glare group start where the fifth line
 * ends. Change callbacks cascade from circle to half-circle values, then to the lines, then to the
 * glare, and a glare travel change re-times only the glare. GlareVisibility sets the glare's
 * repeat count through coercion.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Media.Animation;
using System;

namespace NewsPageWpfControl
{
    public partial class HeatExchangerLoadingIcon : UserControl
    {
        #region Dependency Properties
        /// <summary>
        /// Total time of the straight part plus the half circle. It must hold a TimeSpan, because
        /// SetAnimationTimes reads .TimeSpan, which throws InvalidOperationException for Automatic
        /// or Forever.
        /// </summary>
        public static readonly DependencyProperty CircleAnimationDurationProperty = DependencyProperty.Register(
            nameof(CircleAnimationDuration),
            typeof(Duration),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(new Duration(TimeSpan.FromMilliseconds(1500)), CircleAnimationDuration_Changed)
        );

        public static readonly DependencyProperty CircleRadiusProperty = DependencyProperty.Register(
            nameof(CircleRadius),
            typeof(double),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(175d)
        );

        /// <summary>
        /// Span shared by the five chained line animations; a change re-times the lines, the pause
        /// and the glare, and it must also hold a TimeSpan.
        /// </summary>
        public static readonly DependencyProperty ExchangerLineAnimationDurationProperty = DependencyProperty.Register(
            nameof(ExchangerLineAnimationDuration),
            typeof(Duration),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(new Duration(TimeSpan.FromMilliseconds(1500)), ExchangerLineAnimationDuration_Changed)
        );

        /// <summary>
        /// Four iterations by default; coercion swaps in zero iterations while GlareVisibility is
        /// Collapsed, and the assigned base value returns once coercion runs with another
        /// visibility.
        /// </summary>
        public static readonly DependencyProperty GlareRepeatBehaviorProperty = DependencyProperty.Register(
            nameof(GlareRepeatBehavior),
            typeof(RepeatBehavior),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(new RepeatBehavior(4d), null, CoerceGlareRepeatBehavior)
        );

        public static readonly DependencyProperty GlareTravelAnimationDurationProperty = DependencyProperty.Register(
            nameof(GlareTravelAnimationDuration),
            typeof(Duration),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(new Duration(TimeSpan.FromMilliseconds(1500)), GlareTravelAnimationDuration_Changed)
        );

        /// <summary>
        /// The callback re-runs coercion of GlareRepeatBehavior, which otherwise is coerced only
        /// when the repeat value itself is set.
        /// </summary>
        public static readonly DependencyProperty GlareVisibilityProperty = DependencyProperty.Register(
            nameof(GlareVisibility),
            typeof(Visibility),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(Visibility.Visible, GlareVisibility_Changed)
        );

        /// <summary>
        /// SetAnimationTimes sets this to the straight-line share, so the half circle starts as the
        /// straight line ends; it also shifts line1's start.
        /// </summary>
        public static readonly DependencyProperty HalfCircleAnimationBeginTimeProperty = DependencyProperty.Register(
            nameof(HalfCircleAnimationBeginTime),
            typeof(TimeSpan), typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(TimeSpan.Zero, HalfCircleAnimationBeginTime_Changed)
        );

        /// <summary>
        /// The constructor's SetAnimationTimes overwrites this default before SetLineAnimationTimes
        /// adds it to the begin time.
        /// </summary>
        public static readonly DependencyProperty HalfCircleAnimationDurationProperty = DependencyProperty.Register(
            nameof(HalfCircleAnimationDuration),
            typeof(Duration),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(default(Duration), HalfCircleAnimationDuration_Changed)
        );

        public static readonly DependencyProperty LineBrushProperty = DependencyProperty.Register(
            nameof(LineBrush),
            typeof(Brush),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata( Brushes.Chartreuse )
        );

        public static readonly DependencyProperty LineThicknessProperty = DependencyProperty.Register(
            nameof(LineThickness),
            typeof(double),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(1d )
        );

        public static readonly DependencyProperty StraightLineAnimationDurationProperty = DependencyProperty.Register(
            nameof(StraightLineAnimationDuration),
            typeof(Duration),
            typeof(HeatExchangerLoadingIcon),
            new PropertyMetadata(default(Duration), StraightLineAnimationDuration_Changed)
        );
        #endregion

        #region Public Dependency Properties
        public Duration CircleAnimationDuration
        {
            get => (Duration) GetValue(CircleAnimationDurationProperty);
            set => SetValue(CircleAnimationDurationProperty, value);
        }

        public double CircleRadius
        {
            get => (double) GetValue(CircleRadiusProperty);
            set => SetValue(CircleRadiusProperty, value);
        }

        public Duration ExchangerLineAnimationDuration
        {
            get => (Duration) GetValue(ExchangerLineAnimationDurationProperty);
            set => SetValue(ExchangerLineAnimationDurationProperty, value);
        }

        public RepeatBehavior GlareRepeatBehavior
        {
            get => (RepeatBehavior) GetValue(GlareRepeatBehaviorProperty);
            set => SetValue(GlareRepeatBehaviorProperty, value);
        }

        public Duration GlareTravelAnimationDuration
        {
            get => (Duration) GetValue(GlareTravelAnimationDurationProperty);
            set => SetValue(GlareTravelAnimationDurationProperty, value);
        }

        public Visibility GlareVisibility
        {
            get => (Visibility) GetValue(GlareVisibilityProperty);
            set => SetValue(GlareVisibilityProperty, value);
        }

        public TimeSpan HalfCircleAnimationBeginTime
        {
            get => (TimeSpan) GetValue(HalfCircleAnimationBeginTimeProperty);
            set => SetValue(HalfCircleAnimationBeginTimeProperty, value);
        }

        public Duration HalfCircleAnimationDuration
        {
            get => (Duration) GetValue(HalfCircleAnimationDurationProperty);
            set => SetValue(HalfCircleAnimationDurationProperty, value);
        }

        public Brush LineBrush
        {
            get => (Brush) GetValue(LineBrushProperty);
            set => SetValue(LineBrushProperty, value);
        }

        public double LineThickness
        {
            get => (double) GetValue(LineThicknessProperty);
            set => SetValue(LineThicknessProperty, value );
        }

        public Duration StraightLineAnimationDuration
        {
            get => (Duration) GetValue(StraightLineAnimationDurationProperty);
            set => SetValue(StraightLineAnimationDurationProperty, value);
        }

        #endregion

        #region Constructors
        public HeatExchangerLoadingIcon()
        {
            // Must run first, because the setters below write to timeline fields that the markup
            // creates.
            InitializeComponent();
            SetAnimationTimes();
            // Covers the case where the setters above raised no change callback because a value
            // equalled its previous one.
            SetLineAnimationTimes();
        }
        #endregion

        #region Dependency Property Callbacks
        private static void CircleAnimationDuration_Changed(DependencyObject d, DependencyPropertyChangedEventArgs e) { ((HeatExchangerLoadingIcon) d).SetAnimationTimes(); }
        /// <summary>
        /// Only Collapsed zeroes the count; Hidden keeps the base value.
        /// </summary>
        private static object CoerceGlareRepeatBehavior(DependencyObject d, object baseValue) => ((HeatExchangerLoadingIcon) d).GlareVisibility == Visibility.Collapsed ? new RepeatBehavior(0) : baseValue;
        private static void ExchangerLineAnimationDuration_Changed(DependencyObject d, DependencyPropertyChangedEventArgs e) { ((HeatExchangerLoadingIcon) d).SetLineAnimationTimes(); }
        private static void GlareTravelAnimationDuration_Changed(DependencyObject d, DependencyPropertyChangedEventArgs e) { ((HeatExchangerLoadingIcon) d).SetGlareAnimationTimes(); }
        private static void GlareVisibility_Changed(DependencyObject d, DependencyPropertyChangedEventArgs e) { ((HeatExchangerLoadingIcon) d).CoerceValue(GlareRepeatBehaviorProperty); }
        private static void HalfCircleAnimationBeginTime_Changed(DependencyObject d, DependencyPropertyChangedEventArgs e) { ((HeatExchangerLoadingIcon) d).SetLineAnimationTimes(); }
        private static void HalfCircleAnimationDuration_Changed(DependencyObject d, DependencyPropertyChangedEventArgs e) { ((HeatExchangerLoadingIcon) d).SetLineAnimationTimes(); }
        private static void StraightLineAnimationDuration_Changed(DependencyObject d, DependencyPropertyChangedEventArgs e) { }
        #endregion 

        #region Setter Methods
        /// <summary>
        /// The two fractions sum to one. With the 1500 ms default (15,000,000 ticks), truncation
        /// gives 2,059,538 ticks (≈205.95 ms) for the straight part and 12,940,461 ticks (≈1294.05
        /// ms) for the half circle, one tick short of the total.
        /// </summary>
        private void SetAnimationTimes()
        {
            Duration straightLineTime = TimeSpan.FromTicks((long) (0.13730256169841298 * CircleAnimationDuration.TimeSpan.Ticks));
            StraightLineAnimationDuration = new Duration(straightLineTime.TimeSpan);
            // Both this setter and the next trigger SetLineAnimationTimes; only after the second
            // do both values that line1 reads hold their new values.
            HalfCircleAnimationDuration = new Duration(TimeSpan.FromTicks((long) (0.8626974383015871 * CircleAnimationDuration.TimeSpan.Ticks)));
            HalfCircleAnimationBeginTime = straightLineTime.TimeSpan;
        }
        /// <summary>
        /// Splits GlareTravelAnimationDuration across five glare steps, anchored to line5's end, so
        /// line5 must already be timed.
        /// </summary>
        private void SetGlareAnimationTimes()
        {
            glareAnimations.BeginTime = (line5Animation.BeginTime + line5Animation.Duration)?.TimeSpan;
            // Zero begin and zero duration make the appear step take effect the instant the group
            // starts.
            glareAppearAnimation.BeginTime = TimeSpan.Zero;
            glareAppearAnimation.Duration = TimeSpan.Zero;
            // The fractions 0.3, 0.1, 0.2, 0.1 and 0.3 sum to one; by default the steps last about
            // 450, 150, 300, 150 and 450 ms.
            glareAnimation1.Duration = TimeSpan.FromTicks((long) (GlareTravelAnimationDuration.TimeSpan.Ticks * 0.9/3d));
            // Taken from glareAnimation1's duration alone, so glareAnimation2 directly follows it
            // only when glareAnimation1 begins at zero, which this method never sets.
            glareAnimation2.BeginTime = glareAnimation1.Duration.TimeSpan;
            glareAnimation2.Duration = TimeSpan.FromTicks((long) (GlareTravelAnimationDuration.TimeSpan.Ticks * 0.3/3d));
            // Each later step starts where the previous one ends, at about 600, 900 and 1050 ms by
            // default, so the last step ends at 1500 ms.
            glareAnimation3.BeginTime = (glareAnimation2.BeginTime + glareAnimation2.Duration)?.TimeSpan;
            glareAnimation3.Duration = TimeSpan.FromTicks((long) (GlareTravelAnimationDuration.TimeSpan.Ticks * 0.6/3d));
            glareAnimation4.BeginTime = (glareAnimation3.BeginTime + glareAnimation3.Duration)?.TimeSpan;
            glareAnimation4.Duration = TimeSpan.FromTicks((long) (GlareTravelAnimationDuration.TimeSpan.Ticks * 0.3/3d));
            glareAnimation5.BeginTime = (glareAnimation4.BeginTime + glareAnimation4.Duration)?.TimeSpan;
            glareAnimation5.Duration = TimeSpan.FromTicks((long) (GlareTravelAnimationDuration.TimeSpan.Ticks * 0.9/3d));
        }
        /// <summary>
        /// Chains line1 to line5 after the half circle ends, splitting
        /// ExchangerLineAnimationDuration 0.3, 0.1, 0.2, 0.1 and 0.3, then starts the pause and the
        /// glare at line5's end.
        /// </summary>
        private void SetLineAnimationTimes()
        {
            // TimeSpan plus Duration yields a Duration, whose .TimeSpan needs a TimeSpan-valued
            // half-circle duration; by default line1 starts at about 1500 ms.
            line1Animation.BeginTime = (HalfCircleAnimationBeginTime + HalfCircleAnimationDuration).TimeSpan;
            line1Animation.Duration = TimeSpan.FromTicks((long) (ExchangerLineAnimationDuration.TimeSpan.Ticks * 0.9/3));
            // With the defaults, the lines begin near 1500, 1950, 2100, 2400 and 2550 ms, and
            // line5 ends near 3000 ms.
            line2Animation.BeginTime = (line1Animation.BeginTime + line1Animation.Duration)?.TimeSpan;
            line2Animation.Duration = TimeSpan.FromTicks((long) (ExchangerLineAnimationDuration.TimeSpan.Ticks * (0.3/3d)));
            line3Animation.BeginTime = (line2Animation.BeginTime + line2Animation.Duration)?.TimeSpan;
            line3Animation.Duration = TimeSpan.FromTicks((long) (ExchangerLineAnimationDuration.TimeSpan.Ticks * (0.6/3d)));
            line4Animation.BeginTime = (line3Animation.BeginTime + line3Animation.Duration)?.TimeSpan;
            line4Animation.Duration = TimeSpan.FromTicks((long) (ExchangerLineAnimationDuration.TimeSpan.Ticks * (0.3/3d)));
            line5Animation.BeginTime = (line4Animation.BeginTime + line4Animation.Duration)?.TimeSpan;
            line5Animation.Duration = TimeSpan.FromTicks((long) (ExchangerLineAnimationDuration.TimeSpan.Ticks * (0.9/3d)));
            PauseTimeline.BeginTime = (line5Animation.BeginTime + line5Animation.Duration)?.TimeSpan;
            // Must follow the line5 assignments, because the glare group's start is read from
            // line5.
            SetGlareAnimationTimes();
        }
        #endregion
    }
}
