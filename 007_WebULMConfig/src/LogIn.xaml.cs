/*
 * Runs the sign-in page. On load it reads the remembered client key and email from App.Globals,
 * then either signs in automatically with stored credentials or fills in the email and focuses the
 * right box. Sign-in and password reset are asynchronous calls on the shared
 * App.WebULMServiceProxy; each click subscribes a completion handler that unsubscribes itself
 * first, so each request gets one callback. A successful sign-in writes the token, ID and email
 * into App.Globals and moves on to ConfigLocal or Actions. The sign-up link opens an external page
 * in the main window and chains navigation handlers until that page reports success, then comes
 * back here with the new email carried in a static field.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Navigation;
using System.Windows.Threading;
using WebULMConfig.WebULMHost;

namespace WebULMConfig
{
    public partial class LogIn : Page
    {
        /// <summary>
        /// Static so the value outlives the page instance that set it: WebBrowser_Navigating stores
        /// the signed-up email here before going back, and LogIn_Loaded reads it once and clears
        /// it.
        /// </summary>
        private static string thePresetEmail = null;

        public LogIn()
        {
            this.InitializeComponent();
            // Set-up waits for Loaded because it reads the main window's back stack and moves
            // focus, which needs the page to be shown.
            Loaded += new RoutedEventHandler(LogIn_Loaded);
        }

        private void LogIn_Loaded(object sender, RoutedEventArgs e)
        {
            // Remove the install page from the back stack
            var backStackEnumerator = ((NavigationWindow)Application.Current.MainWindow).BackStack.GetEnumerator();
            backStackEnumerator.Reset();
            if(backStackEnumerator.MoveNext())
            {
                // Only the first entry the back-stack enumerator yields is checked, and
                // RemoveBackEntry always removes the most recent entry.
                string previousJournalEntrySource = ((JournalEntry)backStackEnumerator.Current).Source.ToString();

                if(previousJournalEntrySource.EndsWith("InstallLicenses.xaml") || previousJournalEntrySource.EndsWith("Download.xaml"))
                {
                    // Two entries are dropped after the install or download pages, but only one
                    // after Actions, so Back cannot return to those pages from here.
                    App.NavigationService.RemoveBackEntry();
                    App.NavigationService.RemoveBackEntry();
                }
                else if(previousJournalEntrySource.EndsWith("Actions.xaml"))
                {
                    App.NavigationService.RemoveBackEntry();
                }
            }

            // Get the last key stored in the last user's settings and display it on the screen
            ClientKeyRun.Text = App.Globals.LastUserClientKey;

            // Try to keep the last user logged in
            if(!App.Globals.UserIsLoggedIn && string.IsNullOrEmpty(thePresetEmail) && App.Globals.UserLoginIsPersistent)
            {
                EmailBox.Text = App.Globals.UserEmail;
                PasswordBox.Password = App.Globals.UserPassword;
                // Reuses the button handler, which ignores its arguments, so auto sign-in takes
                // the same path as a click.
                SignIn_Click(null, null);
            }
            else
            {
                if(thePresetEmail == null)
                {
                    EmailBox.Text = App.Globals.LastUserEmail;
                }
                else
                {
                    EmailBox.Text = thePresetEmail;
                    // Cleared so the preset is used only once; a later load falls back to
                    // LastUserEmail.
                    thePresetEmail = null;
                    PasswordIsInTheMailHint.Visibility = Visibility.Visible;
                }

                // Focus goes to whichever box the user still has to fill in.
                if(string.IsNullOrEmpty(EmailBox.Text))
                {
                    EmailBox.Focus();
                }
                else
                {
                    PasswordBox.Focus();
                }
            }
        }

        private void WebULMServiceProxy_LoginUserCompleted(object sender, LoginUserCompletedEventArgs e)
        {
            // Removed first because the proxy lives in App and outlives this page; a handler left
            // subscribed would run again on the next sign-in, and each click adds one more.
            App.WebULMServiceProxy.LoginUserCompleted -= new System.EventHandler<LoginUserCompletedEventArgs>(this.WebULMServiceProxy_LoginUserCompleted);
            BusyFrame.IsBusy = false;

            // Any exception while reading the result is reported below as a failure to reach the
            // server.
            try
            {
                if(e.Result)
                {
                    App.Globals.UserToken = e.retUserSecurityToken;
                    App.Globals.UserEmail = EmailBox.Text;

                    // The password is kept only when the box is ticked; otherwise it is set to
                    // empty, so no password is kept for a later automatic sign-in.
                    if(StaySignedInCheckBox.IsChecked.Value)
                    {
                        App.Globals.UserPassword = PasswordBox.Password;
                    }
                    else
                    {
                        App.Globals.UserPassword = string.Empty;
                    }

                    App.Globals.UserID = e.retUserID;
                    App.Globals.UserIsLoggedIn = true;

                    // Don't navigate to the Actions page if a User logs out from the ConfigLocal.
                    var enumerator = ((NavigationWindow)Application.Current.MainWindow).BackStack.GetEnumerator();
                    enumerator.Reset();
                    bool wentBack = false;
                    if(enumerator.MoveNext())
                    {
                        string previousSource = ((JournalEntry)enumerator.Current).Source.ToString();
                        // Returning to ConfigLocal by GoBack reuses its journal entry instead of
                        // adding a new page on top.
                        if(previousSource.EndsWith("ConfigLocal.xaml"))
                        {
                            App.NavigationService.GoBack();
                            wentBack = true;
                        }
                    }
                    if(!wentBack)
                    {
                        // Navigate to the Actions page
                        if(App.GetRoutingCode().EndsWith("DWN", System.StringComparison.OrdinalIgnoreCase))
                        {
                            ((NavigationWindow)Application.Current.MainWindow).Navigate(new System.Uri("Actions.xaml", System.UriKind.Relative));
                        }
                        else
                        {
                            ((NavigationWindow)Application.Current.MainWindow).Navigate(new System.Uri("Actions.xaml", System.UriKind.Relative));
                        }
                    }
                }
                else
                {
                    App.Globals.UserIsLoggedIn = false;
                    MessageBlock.Text = "Failed to recognize your credentials. Please try again or create a new Honeywell User Account with the link above.";
                    ForgotPassword.Visibility = Visibility.Visible;

                    // Select-all lets the next keystrokes replace the rejected password.
                    PasswordBox.SelectAll();
                    // Focus is set through the dispatcher so it runs after the current handler
                    // finishes and isn't lost to whatever takes focus meanwhile.
                    Dispatcher.BeginInvoke((System.Action)(() =>
                    {
                        PasswordBox.Focus();
                        System.Windows.Input.Keyboard.Focus(PasswordBox);
                    }));
                }
            }
            catch(System.Exception)
            {
                MessageBlock.Text = "Failed to contact Honeywell. Please check your internet connection and try again. If you are offline from the internet please use the 'Offline instructions' link above.";
            }
        }

        private void WebULMServiceProxy_ResetUserPasswordCompleted(object sender, ResetUserPasswordCompletedEventArgs e)
        {
            App.WebULMServiceProxy.ResetUserPasswordCompleted -= new System.EventHandler<ResetUserPasswordCompletedEventArgs>(this.WebULMServiceProxy_ResetUserPasswordCompleted);
            BusyFrame.IsBusy = false;

            try
            {
                if(e.Result)
                {
                    App.Globals.InfoMessage = "Reset successful. A new password has been sent to your email.";
                }
                else
                {
                    // e.error is read only when the reset was refused; anything other than the two
                    // named cases gets the generic connection message.
                    switch(e.error)
                    {
                        case WebULMHostResetUserPasswordErrorEnum.UserDoesntExist:
                            App.Globals.InfoMessage = "Failed to reset password because no user named \"" + EmailBox.Text + "\"";
                            break;
                        case WebULMHostResetUserPasswordErrorEnum.ResetAlreadyTriggered:
                            App.Globals.InfoMessage = "Password has already been reset. Please check your email for your new password.";
                            break;
                        default:
                            App.Globals.InfoMessage = "Failed to reset password. Please check your internet connection and try again.";
                            break;
                    }
                }
            }
            catch(System.Exception)
            {
            }
        }

        private void SignIn_Click(object sender, RoutedEventArgs e)
        {
            // The busy frame stays up until one of the completion handlers clears it.
            BusyFrame.IsBusy = true;
            App.WebULMServiceProxy.LoginUserCompleted += new System.EventHandler<LoginUserCompletedEventArgs>(this.WebULMServiceProxy_LoginUserCompleted);
            App.WebULMServiceProxy.LoginUserAsync(EmailBox.Text, PasswordBox.Password);
        }

        private void EmailBox_TextChanged(object sender, TextChangedEventArgs e)
        {
            // Both boxes must be non-empty; PasswordBox_PasswordChanged applies the same rule, so
            // the button follows whichever box changed last.
            SignInButton.IsEnabled = ((EmailBox.Text.Length > 0) && (PasswordBox.Password.Length > 0));
            // The hint belongs to the preset email, so any edit to the email hides it.
            PasswordIsInTheMailHint.Visibility = Visibility.Collapsed;
        }

        private void PasswordBox_PasswordChanged(object sender, RoutedEventArgs e)
        {
            SignInButton.IsEnabled = ((EmailBox.Text.Length > 0) && (PasswordBox.Password.Length > 0));
        }

        private void ForgotPasswordLink_Click(object sender, RoutedEventArgs e)
        {
            // The reset goes to whatever is currently in the email box, which may be empty.
            MessageBoxResult result = MessageBox.Show("Are you sure you want to reset your password? A new password will be sent to the email address you have entered.", "Reset Password", MessageBoxButton.OKCancel, MessageBoxImage.Question);

            if(result == MessageBoxResult.OK)
            {
                BusyFrame.IsBusy = true;
                App.WebULMServiceProxy.ResetUserPasswordCompleted += new System.EventHandler<ResetUserPasswordCompletedEventArgs>(this.WebULMServiceProxy_ResetUserPasswordCompleted);
                App.WebULMServiceProxy.ResetUserPasswordAsync(EmailBox.Text);
            }
        }

        private void SignUpLink_Click(object sender, RoutedEventArgs e)
        {
            NavigationService ns = ((NavigationWindow)Application.Current.MainWindow).NavigationService;
            // These three handlers stay subscribed for the whole sign-up trip and are removed in
            // NavigationFailed or in Navigating once the browser page is left.
            ns.Navigating += NavigationService_Navigating;
            ns.Navigated += NavigationService_Navigated;
            ns.NavigationFailed += NavigationService_NavigationFailed;

            // Change the BusyIndicator text to "Contacting Honeywell", wait for navigation to fail or the page to change.
            BusyFrame.BusyContent = "Contacting Honeywell";
            BusyFrame.IsBusy = true;

            // Load the sign-up page with the last user's client key.
            var fullURI = App.WebsiteBaseAddress + string.Format("/CreateUser?MrWizard&Key={0}", App.Globals.LastUserClientKey);
            ns.Navigate(new System.Uri(fullURI, System.UriKind.Absolute));
        }

        private void NavigationService_NavigationFailed(object sender, NavigationFailedEventArgs e)
        {
            // Navigation failures that carry no exception are left alone, and the handlers stay
            // subscribed.
            if(e.Exception != null)
            {
                NavigationService ns = ((NavigationWindow)Application.Current.MainWindow).NavigationService;
                ns.Navigating -= NavigationService_Navigating;
                ns.Navigated -= NavigationService_Navigated;
                ns.NavigationFailed -= NavigationService_NavigationFailed;

                // Marking it handled stops WPF from raising the failure as an unhandled exception.
                e.Handled = true;
                App.Globals.InfoMessage = "Failed to contact Honeywell. Please check you internet connection and try again, or follow the offline instructions link above.";

                BusyFrame.IsBusy = false;
            }
        }

        private void NavigationService_Navigating(object sender, NavigatingCancelEventArgs e)
        {
            // On the first navigation, to the sign-up address, the content is still this page, so
            // nothing happens; the check fires only when leaving the browser content.
            var browser = Application.Current.MainWindow.Content as WebBrowser;
            if(browser != null)
            {
                // Unhooking here also covers leaving the browser by Back without a success
                // address.
                browser.Navigating -= WebBrowser_Navigating;

                var ns = ((NavigationWindow)Application.Current.MainWindow).NavigationService;
                ns.Navigating -= NavigationService_Navigating;
                ns.Navigated -= NavigationService_Navigated;
                ns.NavigationFailed -= NavigationService_NavigationFailed;
                // Remove the page stored in the Back Stack when loading failed or was cancelled
                ns.RemoveBackEntry();
            }
        }

        /// <summary>
        /// Once the external page is shown, its WebBrowser is watched so the success address can be
        /// caught.
        /// </summary>
        private void NavigationService_Navigated(object sender, NavigationEventArgs e)
        {
            var browser = Application.Current.MainWindow.Content as WebBrowser;
            if(browser != null)
            {
                browser.Navigating += new System.Windows.Navigation.NavigatingCancelEventHandler(WebBrowser_Navigating);
            }
        }

        private void WebBrowser_Navigating(object sender, NavigatingCancelEventArgs e)
        {
            var navUIHost = Application.Current.MainWindow as NavigationWindow;
            if(navUIHost != null)
            {
                string retURI = e.Uri.ToString();
                // The sign-up site signals completion with an address ending in "Succeeded";
                // cancelling keeps the browser from loading it.
                if(retURI.EndsWith("Succeeded"))
                {
                    e.Cancel = true;
                    string[] splitEmail = retURI.Split(new char[] { '=', '&' });
                    thePresetEmail = splitEmail[1];
                    (sender as WebBrowser).Navigating -= WebBrowser_Navigating;
                    // Going back recreates this page, whose Loaded handler picks up the preset
                    // email and shows the password hint.
                    navUIHost.GoBack();
                }
            }
        }

        /// <summary>
        /// ConfigLocal is where the client key is entered; a sign-in that starts there returns to
        /// it through the check in the login handler.
        /// </summary>
        private void ClientKeyLink_Click(object sender, RoutedEventArgs e)
        {
            ((NavigationWindow)Application.Current.MainWindow).Navigate(new System.Uri("ConfigLocal.xaml", System.UriKind.Relative));
        }

        /// <summary>
        /// Preview on the layout root catches Enter from any child control before it handles the
        /// key.
        /// </summary>
        private void LayoutRoot_PreviewKeyUp(object sender, KeyEventArgs e)
        {
            //pressing Enter on this screen should invoke the Login button
            if(e.Key == Key.Enter)
            {
                // Checking the button's state keeps the same non-empty rule as clicking it.
                if(SignInButton.IsEnabled)
                {
                    SignIn_Click(null, null);
                }
            }
        }
    }
}
