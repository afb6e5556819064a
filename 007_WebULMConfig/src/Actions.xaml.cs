/*
 * Shows the active order key, then asks the web service for that order and turns on the download
 * and license-install links only when the returned order has them. Until the asynchronous lookup
 * answers, both links stay disabled and the "no download" and "no install" hints are shown. The
 * handler stores the order in App.Globals and detaches itself after the first result. The rest of
 * the page handles sign-out and a system-menu button. That button keeps an orange glow while its
 * context menu is open; the mySystemMenuIsOpen flag ties the button handlers to the menu's Closed
 * event.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Media.Animation;
using System.Windows.Media.Effects;
using WebULMConfig.WebULMHost;

namespace WebULMConfig
{
    public partial class Actions : Page
    {
        /// <summary>
        /// True from the moment SystemMenuButton_Click opens the context menu until
        /// SystemMenu_Closed runs; while it is set, the glow survives MouseLeave and further clicks
        /// do nothing.
        /// </summary>
        private bool mySystemMenuIsOpen;

        public Actions()
        {
            InitializeComponent();

            // The page starts in the "nothing available" state; only a successful lookup below can
            // enable a link or swap its hint.
            OrderKeyText.Text = App.Globals.LastUserClientKey;
            InstallLicenseLink.IsEnabled = DownloadLink.IsEnabled = false;
            InstallHint.Visibility = DownloadHint.Visibility = Visibility.Hidden;
            NoInstallHint.Visibility = NoDownloadHint.Visibility = Visibility.Visible;

            // The handler is attached before the call starts so the completion cannot be missed;
            // it removes itself on its first run.
            App.WebULMServiceProxy.GetOrderInfoFromOrderKeyCompleted += new EventHandler<GetOrderInfoFromOrderKeyCompletedEventArgs>(WebULMServiceProxy_GetOrderInfoFromOrderKeyCompleted);
            App.WebULMServiceProxy.GetOrderInfoFromOrderKeyAsync(App.Globals.UserID, App.Globals.UserToken, App.Globals.LastUserClientKey);
        }

        void WebULMServiceProxy_GetOrderInfoFromOrderKeyCompleted(object sender, GetOrderInfoFromOrderKeyCompletedEventArgs e)
        {
            // Detach first so a later GetOrderInfoFromOrderKeyAsync on the shared App proxy does
            // not run this page's handler again.
            App.WebULMServiceProxy.GetOrderInfoFromOrderKeyCompleted -= WebULMServiceProxy_GetOrderInfoFromOrderKeyCompleted;

            try
            {
                if (e.Result)
                {
                    // The order is kept in App.Globals so code outside this page can read it after
                    // the lookup.
                    App.Globals.ActiveOrderInfo = e.retOrder;

                    // The download and license flags are checked separately; an order with both
                    // enables both links, and one with neither leaves the constructor's disabled
                    // state.
                    if (App.Globals.ActiveOrderInfo.HasDownload)
                    {
                        DownloadLink.IsEnabled = true;
                        DownloadHint.Visibility = Visibility.Visible;
                        NoDownloadHint.Visibility = Visibility.Hidden;
                    }
                    if (App.Globals.ActiveOrderInfo.HasLicense)
                    {
                        InstallLicenseLink.IsEnabled = true;
                        InstallHint.Visibility = Visibility.Visible;
                        NoInstallHint.Visibility = Visibility.Hidden;
                    }
                }
                else
                {
                    // On failure only the message is set; the links stay disabled as the
                    // constructor left them.
                    App.Globals.InfoMessage = "Failed to locate a valid Order. Please check your Order Key.";
                }
            }
            catch (Exception)
            {
            }
        }

        private void MenuItem_SignOut(object sender, RoutedEventArgs e)
        {
            // Sign-out only clears the logged-in flag and any pending info message.
            App.Globals.UserIsLoggedIn = false;
            App.Globals.InfoMessage = string.Empty;
        }
        #region SystemMenu stuff
        private void SystemMenuButton_MouseEnter(object sender, MouseEventArgs e)
        {
            // The glow is added only when the button has no effect yet, so repeated MouseEnter
            // events keep the existing shadow.
            if ((sender as Button).Effect == null)
            {
                (sender as Button).Effect = new DropShadowEffect() { Color = Colors.Orange, ShadowDepth = 0 };
            }
        }
        private void SystemMenuButton_MouseLeave(object sender, MouseEventArgs e)
        {
            // While the menu is open the glow stays; SystemMenu_Closed clears the flag and calls
            // this method again to remove it.
            if (!mySystemMenuIsOpen)
            {
                (sender as Button).Effect = null;
            }
        }
        private void SystemMenuButton_Click(object sender, RoutedEventArgs e)
        {
            if (!mySystemMenuIsOpen)
            {
                // The menu is the one attached to the clicked button and is positioned to its
                // left.
                ContextMenu cm = (sender as Button).ContextMenu;
                cm.Closed += new RoutedEventHandler(SystemMenu_Closed);
                cm.IsEnabled = true;

                cm.PlacementTarget = sender as Button;
                cm.Placement = System.Windows.Controls.Primitives.PlacementMode.Left;
                // Both offsets are bound to the menu's own ActualHeight and ActualWidth through
                // ReturnParameterConverter, with the button's size at click time as the converter
                // parameter, so they are reevaluated whenever the menu's size changes.
                System.Windows.Data.Binding verticalOffsetBinding = new System.Windows.Data.Binding("ActualHeight");
                verticalOffsetBinding.Source = SystemMenuButton.ContextMenu;
                verticalOffsetBinding.Converter = new ReturnParameterConverter();
                verticalOffsetBinding.ConverterParameter = SystemMenuButton.ActualHeight;
                cm.SetBinding(ContextMenu.VerticalOffsetProperty, verticalOffsetBinding);
                System.Windows.Data.Binding horizontalOffsetBinding = new System.Windows.Data.Binding("ActualWidth");
                horizontalOffsetBinding.Source = SystemMenuButton.ContextMenu;
                horizontalOffsetBinding.Converter = new ReturnParameterConverter();
                horizontalOffsetBinding.ConverterParameter = SystemMenuButton.ActualWidth;
                cm.SetBinding(ContextMenu.HorizontalOffsetProperty, horizontalOffsetBinding);

                // The flag is set together with opening the menu, so a second click is ignored
                // until Closed fires.
                cm.IsOpen = mySystemMenuIsOpen = true;
            }
        }
        private void SystemMenu_Closed(object sender, RoutedEventArgs e)
        {
            mySystemMenuIsOpen = false;
            // PlacementTarget is the button set when the menu opened; with the flag now false, the
            // MouseLeave logic strips its glow, and the null event args are not read there.
            SystemMenuButton_MouseLeave((sender as ContextMenu).PlacementTarget, null);
        }
        #endregion
    }
}
