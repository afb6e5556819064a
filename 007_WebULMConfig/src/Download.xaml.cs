/*
 * Shows a download page that first makes sure a user is logged in, then points the main
 * NavigationWindow at a web download address built from the user's ID, token and client key. For
 * that navigation it subscribes temporary handlers to the window's NavigationService. Navigated
 * attaches a handler to the WebBrowser once it becomes the window content, and Navigating or
 * NavigationFailed detach the service handlers again. The browser handler catches a link ending in
 * "Return" and steps back two journal entries. A system menu button opens a context menu to its
 * left and keeps its orange glow until that menu closes.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Media;
using System.Windows.Controls;
using System.Windows.Media.Effects;
using System.Windows.Navigation;

namespace WebULMConfig
{
    /// <summary>
    /// Interaction logic for Download.xaml
    /// </summary>
    public partial class Download : Page
    {
        public Download()
        {
            this.InitializeComponent();

            // Only a source ending in ".xaml" gets the Loaded hookup. Otherwise the window goes
            // back, and the newest back-stack entry is dropped from the journal.
            if (App.NavigationService.CurrentSource.ToString().EndsWith(".xaml"))
            {
                this.Loaded += new RoutedEventHandler(Download_Loaded);
            }
            else
            {
                App.GoBack();
                App.NavigationService.RemoveBackEntry();
            }
        }

        private void Download_Loaded(object sender, RoutedEventArgs e)
        {
            // A user who is not logged in is sent to LogIn.xaml, and nothing below runs.
            if (!App.Globals.UserIsLoggedIn)
            {
                App.NavigationService.Navigate(new Uri("LogIn.xaml", UriKind.Relative));
                return;
            }

            // The first back-stack item is the most recent back entry. If it is the login page, it
            // is removed so that Back does not return to the login screen.
            System.Collections.IEnumerator backStackEnumerator = (Application.Current.MainWindow as NavigationWindow).BackStack.GetEnumerator();

            backStackEnumerator.Reset();
            backStackEnumerator.MoveNext(); // go to current node
            if ((backStackEnumerator.Current as JournalEntry).Source.ToString().EndsWith("LogIn.xaml"))
            {
                App.NavigationService.RemoveBackEntry();
            }

            this.SystemMenuButtonImage.Source = this.FindResource("PersonImage") as System.Windows.Media.Imaging.BitmapImage;

            NavigateToDownloadPage();
        }

        void Globals_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            // Close the Page when the user logs out
            if (e.PropertyName == "UserIsLoggedIn" && !App.Globals.UserIsLoggedIn)
            {
                // Invoke runs the navigation on the page's dispatcher thread, so this also works
                // if PropertyChanged is raised on another thread.
                this.Dispatcher.Invoke(new Action(() =>
                {
                    App.NavigationService.Navigate(new Uri("LogIn.xaml", UriKind.Relative));
                }));
            }

        }

        private void MenuItem_SignOut(object sender, RoutedEventArgs e)
        {
            // clear the user info
            App.Globals.UserIsLoggedIn = false;
            // The user flag is cleared before navigating, so LogIn.xaml and any listeners see the
            // signed-out state.
            App.Globals.InfoMessage = string.Empty;

            App.NavigationService.Navigate(new Uri("LogIn.xaml", UriKind.Relative));
        }

        private void SystemMenuButton_MouseEnter(object sender, System.Windows.Input.MouseEventArgs e)
        {
            // The glow is added only when there is no effect yet, so repeated mouse entries keep
            // the existing shadow.
            if ((sender as Button).Effect == null)
            {
                (sender as Button).Effect = new DropShadowEffect
                {
                    Color = Colors.Orange,
                    ShadowDepth = 0
                };
            }
        }

        private void SystemMenuButton_MouseLeave(object sender, System.Windows.Input.MouseEventArgs e)
        {
            // Menu is not open, clear the text effect
            if (!this.mySystemMenuIsOpen)
            {
                (sender as Button).Effect = null;
            }
        }

        /// <summary>
        /// This is true from the click that opens the menu until SystemMenu_Closed. MouseLeave
        /// reads it to keep the glow while the menu is open.
        /// </summary>
        private bool mySystemMenuIsOpen = false;

        private void SystemMenuButton_Click(object sender, RoutedEventArgs e)
        {
            if (!this.mySystemMenuIsOpen)
            {
                // Display the menu
                ContextMenu cm = (sender as Button).ContextMenu;
                cm.Closed += new RoutedEventHandler(SystemMenu_Closed);
                cm.IsEnabled = true;
                cm.PlacementTarget = (sender as Button);
                cm.Placement = System.Windows.Controls.Primitives.PlacementMode.Left;
                // The offsets are bound to the menu's ActualHeight and ActualWidth, so they update
                // when the menu is measured. The button's size at click time is passed to
                // ReturnParameterConverter as the parameter.
                System.Windows.Data.Binding bindingVertOffset = new System.Windows.Data.Binding("ActualHeight")
                {
                    Source = this.SystemMenuButton.ContextMenu,
                    Converter = new ReturnParameterConverter(),
                    ConverterParameter = this.SystemMenuButton.ActualHeight
                };
                cm.SetBinding(ContextMenu.VerticalOffsetProperty, bindingVertOffset);
                System.Windows.Data.Binding bindingHorizOffset = new System.Windows.Data.Binding("ActualWidth")
                {
                    Source = this.SystemMenuButton.ContextMenu,
                    Converter = new ReturnParameterConverter(),
                    ConverterParameter = this.SystemMenuButton.ActualWidth
                };
                cm.SetBinding(ContextMenu.HorizontalOffsetProperty, bindingHorizOffset);



                // One assignment both opens the menu and sets the flag.
                cm.IsOpen = this.mySystemMenuIsOpen = true;
            }
        }

        private void SystemMenu_Closed(object sender, RoutedEventArgs e)
        {
            this.mySystemMenuIsOpen = false;
            // The placement target is the button, so reusing MouseLeave removes its glow now that
            // the flag is false. It passes null, and MouseLeave does not read its event argument.
            SystemMenuButton_MouseLeave((sender as ContextMenu).PlacementTarget, null);
        }







        /// <summary>
        /// start downloading the page and create links after it dowloads
        /// </summary>
        private void NavigateToDownloadPage()
        {
            NavigationService n = (Application.Current.MainWindow as NavigationWindow).NavigationService;

            // The handlers are attached before Navigate so that they see the events of this
            // navigation.
            n.Navigating += new NavigatingCancelEventHandler(NavigationService_Navigating);
            n.Navigated += new NavigatedEventHandler(NavigationService_Navigated);
            n.NavigationFailed += NavigationService_NavigationFailed;

            // Building a Guid from UserToken throws FormatException unless the token parses as a
            // GUID. Calling ToString then writes it in the standard hyphenated form.
            Guid g = new Guid(App.Globals.UserToken);

            string s = App.WebsiteBaseAddress + String.Format("/DownloadProducts?MrWizard&ID={0}&Token={1}&Key={2}", App.Globals.UserID.ToString(), g.ToString(), App.Globals.LastUserClientKey);

            n.Navigate(new Uri(s, UriKind.Absolute));
        }

        private void NavigationService_NavigationFailed(object sender, NavigationFailedEventArgs e)
        {
            // The handlers are detached only when an exception is present. Setting Handled stops
            // WPF from raising the failure as an unhandled exception.
            if (e.Exception != null)
            {
                // clean up event handlers
                NavigationService n = (Application.Current.MainWindow as NavigationWindow).NavigationService;
                n.Navigating -= new NavigatingCancelEventHandler(NavigationService_Navigating);
                n.Navigated -= new NavigatedEventHandler(NavigationService_Navigated);
                n.NavigationFailed -= NavigationService_NavigationFailed;
                e.Handled = true;
                App.Globals.InfoMessage = "Failed to contact Honeywell. Please check you internet connection and try again, or follow the offline instructions link above.";
            }
        }

        private void NavigationService_Navigating(object sender, NavigatingCancelEventArgs e)
        {
            // The content is a WebBrowser only while the download page is shown, so this branch
            // runs when leaving it. There it removes the browser and service handlers that
            // NavigateToDownloadPage and Navigated attached.
            WebBrowser w = Application.Current.MainWindow.Content as WebBrowser;
            if (w != null)
            {
                w.Navigating -= new NavigatingCancelEventHandler(WebBrowser_Navigating);

                NavigationService n = (Application.Current.MainWindow as NavigationWindow).NavigationService;
                n.Navigating -= new NavigatingCancelEventHandler(NavigationService_Navigating);
                n.Navigated -= new NavigatedEventHandler(NavigationService_Navigated);
                n.NavigationFailed -= NavigationService_NavigationFailed;

                // When leaving for StartPage.xaml, the newest journal entry is removed from the
                // back stack.
                if (e.Uri.OriginalString.EndsWith("StartPage.xaml"))
                {
                    n.RemoveBackEntry();
                }
            }
        }

        private void NavigationService_Navigated(object sender, NavigationEventArgs e)
        {
            // The WebBrowser handler is attached here, once navigation has finished and the
            // browser is the window content.
            WebBrowser w = Application.Current.MainWindow.Content as WebBrowser;
            if (w != null)
            {
                w.Navigating += new NavigatingCancelEventHandler(WebBrowser_Navigating);
            }
        }

        /// <summary>
        /// catch return button on the prodcut page
        /// </summary>
        private void WebBrowser_Navigating(object sender, NavigatingCancelEventArgs e)
        {
            NavigationWindow n = Application.Current.MainWindow as NavigationWindow;
            if (n != null)
            {
                string uri = e.Uri.ToString();
                // A web link whose URI ends in "Return" is cancelled rather than loaded. The
                // handler detaches itself and calls GoBack twice, so both the web page and this
                // page's journal entry are passed.
                if (uri.EndsWith("Return"))
                {
                    e.Cancel = true;
                    (sender as WebBrowser).Navigating -= new NavigatingCancelEventHandler(WebBrowser_Navigating);
                    n.GoBack();
                    n.GoBack();
                }
            }
        }




        private void ProductsList_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {

        }

        private void DownloadsList_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {

        }
    }
}
