// Stand-in for the extended WPF toolkit's BusyIndicator (assembly WPFToolkit.Extended):
// a content control with IsBusy and BusyContent; while busy its content is disabled and the wait cursor shows.
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;

namespace Microsoft.Windows.Controls
{
    public class BusyIndicator : ContentControl
    {
        public static readonly DependencyProperty IsBusyProperty = DependencyProperty.Register(
            "IsBusy", typeof(bool), typeof(BusyIndicator), new PropertyMetadata(false, OnIsBusyChanged));

        public static readonly DependencyProperty BusyContentProperty = DependencyProperty.Register(
            "BusyContent", typeof(object), typeof(BusyIndicator), new PropertyMetadata("Please wait..."));

        public bool IsBusy
        {
            get { return (bool)GetValue(IsBusyProperty); }
            set { SetValue(IsBusyProperty, value); }
        }

        public object BusyContent
        {
            get { return GetValue(BusyContentProperty); }
            set { SetValue(BusyContentProperty, value); }
        }

        /// <summary>
        /// This stub draws no overlay and puts BusyContent only in a tooltip. The toolkit's
        /// BusyIndicator shows BusyContent in an overlay with a progress bar over its content.
        /// </summary>
        private static void OnIsBusyChanged(DependencyObject d, DependencyPropertyChangedEventArgs e)
        {
            BusyIndicator indicator = (BusyIndicator)d;
            bool busy = (bool)e.NewValue;
            UIElement content = indicator.Content as UIElement;
            if (content != null)
                content.IsEnabled = !busy;
            indicator.Cursor = busy ? Cursors.Wait : null;
            indicator.ToolTip = busy ? indicator.BusyContent : null;
        }
    }
}
