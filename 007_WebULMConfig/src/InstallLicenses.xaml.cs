/*
 * Drives the page where a signed-in user installs the current order key's licenses on this
 * computer or on a dongle, or uninstalls them, using order data in App.Globals and calls through
 * the App service proxy. On load it attaches global and navigation handlers and checks the
 * installed executable's version to gate uninstalling. It also fills the product list and, for
 * prepaid orders, builds the day-count list and the expiry calendar. EnableButtonState decides
 * whether the three action buttons are enabled, and both the load handler and the day-count
 * handler end by calling it. Activation writes a server-supplied installer into the temp folder
 * and runs it. Deactivation sends the local license files to the server and runs one empty,
 * renamed file per index the server returns, with outcomes reported through
 * App.Globals.InfoMessage.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.IO;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Data;
using System.Windows.Documents;
using System.Windows.Ink;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Media.Animation;
using System.ComponentModel;
using System.Diagnostics;
using System.Globalization;
using System.Xml;
using Microsoft.Windows.Controls;
using System.Windows.Media.Effects;
using System.Windows.Navigation;


namespace WebULMConfig
{
    /// <summary>
    /// Page for result of user login
    /// </summary>
    public partial class InstallLicenses : Page
    {
        /// <summary>
        /// Set by NumDaysToActivate_TextChanged when the day count is not a number or exceeds the
        /// prepaid days left; EnableButtonState then keeps the install and dongle buttons disabled.
        /// </summary>
        private bool myPrepaidInputIsBad;
        private bool myUninstallDisabled;

        public InstallLicenses()
        {
            InitializeComponent();

            // The exit button stays hidden until an install or uninstall handler reports success
            // and makes it visible.
            AppExitButton.Visibility = Visibility.Hidden;

            OrderKeyText.Text = App.Globals.LastUserClientKey;
            // Handlers that need the page to be on screen are attached in InstallLicenses_Loaded
            // and dropped again in NavigationService_Navigating, so they are wired per visit
            // rather than per construction.
            Loaded += new RoutedEventHandler(InstallLicenses_Loaded);            
            // Placeholder for non-prepaid orders; the load handler overwrites it with the
            // remaining days for prepaid orders.
            BankedTimeRun.Text = "N/A";
        }

        /// <summary>
        /// Detaches the two handlers attached in InstallLicenses_Loaded as soon as any navigation
        /// away starts. After that, a page no longer shown stops reacting to sign-out changes, and
        /// App.Globals no longer holds it through the event.
        /// </summary>
        private void NavigationService_Navigating(object sender, NavigatingCancelEventArgs e)
        {
            App.Globals.PropertyChanged -= Globals_PropertyChanged;
            App.NavigationService.Navigating -= NavigationService_Navigating;
        }

        void InstallLicenses_Loaded(object sender, RoutedEventArgs e)
        {
            // Attached here and removed in NavigationService_Navigating; the pair keeps one
            // subscription per visit even when the page is loaded again after navigating back.
            App.Globals.PropertyChanged += Globals_PropertyChanged;
            App.NavigationService.Navigating += NavigationService_Navigating;

            // Remove the LogIn page from the NavigationService so the back button goes to the home page
            var backStackEnumerator =
                ((NavigationWindow)System.Windows.Application.Current.MainWindow).BackStack.GetEnumerator();
            // Reset followed by one MoveNext positions the enumerator on the newest journal entry,
            // the page navigated from. Only that entry is tested and removed, so older history
            // stays intact.
            backStackEnumerator.Reset();
            backStackEnumerator.MoveNext();
            if ((backStackEnumerator.Current as JournalEntry).Source.ToString().EndsWith("LogIn.xaml"))
            {
                App.NavigationService.RemoveBackEntry();
            }


            // Check installed SimStation vs 4.15 and disabled Uninstall if SimStation is below 4.15
            string simStationPath = App.CommonProgramFilesx86 + @"\Honeywell\SimStation\SimStation.exe";
            FileVersionInfo fileInfo;

            try
            {
                fileInfo = FileVersionInfo.GetVersionInfo(simStationPath);
                Version simStationVersion = new Version(fileInfo.FileVersion);
                Version minimumVersion = new Version("4.15.0.0");
                if (simStationVersion < minimumVersion)
                {
                    myUninstallDisabled = true;
                    UninstallButtonHint.Text = "This feature is only available with version 4.15 or greater of ULM.";
                }
            }
            catch (Exception)
            {
                // The message box blocks until dismissed, then navigation to the login page is
                // requested; this method still continues through the rest of its setup afterwards.
                System.Windows.MessageBox.Show("The ULM service could not be found at " + simStationPath + ". Please install ULM on this computer.");
                App.NavigationService.Navigate(new Uri("LogIn.xaml", UriKind.Relative));
            }

            // Without an active order there is nothing to show, so the page goes back and skips
            // all further setup, including EnableButtonState.
            if (App.Globals.ActiveOrderInfo == null)
            {
                App.GoBack();
                return;
            }

            ProductsList.Items.Clear();
            foreach (var info in App.Globals.ActiveOrderInfo.ProductInfos)
            {
                var item = new ListBoxItem();
                item.Content = info.Name;
                // The product info object is carried in Tag so ProductsList_SelectionChanged can
                // read its description directly from the selected item.
                item.Tag = info;
                ProductsList.Items.Add(item);
            }
            if (ProductsList.Items.Count > 0)
            {
                // Selecting the first product raises SelectionChanged, which fills the description
                // pane for it.
                ProductsList.SelectedIndex = 0;
            }

            // Only prepaid orders get the day count, the expiry calendar and the existing-license
            // check below; other order types keep the "N/A" banked time.
            if (App.Globals.ActiveOrderInfo.Type == WebULMHost.WebULMHostOrderTypeEnum2.Prepaid)
            {
                PrepaidInstallHint.Visibility = Visibility.Visible;

                // Populate NumDaysToActivate combobox
                BankedTimeRun.Text = App.Globals.ActiveOrderInfo.PrepaidDaysRemaining.ToString() + " Days";

                if (App.Globals.ActiveOrderInfo.PrepaidDaysRemaining > 0)
                {                    
                    NumDaysToActivate.Items.Clear();
                    for (var i = 1; i <= App.Globals.ActiveOrderInfo.PrepaidDaysRemaining; i += 1)
                    {
                        // Example: with 12 days remaining, the list holds 1, 2, 3, 4, 5, 10 and
                        // 12; with 4 remaining, it holds 1 to 4. The final value always lets the
                        // user pick every remaining day.
                        if (i < 5 || i % 5 == 0 || i == App.Globals.ActiveOrderInfo.PrepaidDaysRemaining) // Increment small numbers by 1, large number by 5 or the maximum allowed amount
                        {
                            NumDaysToActivate.Items.Add(new ComboBoxItem() { Content = i.ToString() });
                        }
                    }

                    // One day is also the value the install handlers fall back to when the combo
                    // text cannot be parsed.
                    NumDaysToActivate.Text = "1";

                    // Calendar does not allow future dates
                    DateOfLicenseExpiry.BlackoutDates.Add(
                        new CalendarDateRange(DateTime.Now.AddDays(
                            (App.Globals.ActiveOrderInfo.PrepaidDaysRemaining + 1)),
                            DateTime.MaxValue));


                    // Focus goes to the day count so it can be typed at once. The blackout range
                    // above starts at now plus the remaining days plus one, so with 12 days left
                    // every date from 13 days ahead onward cannot be picked.
                    NumDaysToActivate.Focus();
                }

                try
                {
                    // Any failure reading the host ID file or walking the license list only skips
                    // the expired-license banner.
                    string hostIDPath = App.SimStationDirectory + "license.hostid";
                    byte[] hostIDBytes = File.ReadAllBytes(hostIDPath);

                    foreach (var info in App.Globals.ActiveOrderInfo.ActiveLicenseInfos)
                    {
                        // HostID is compared byte for byte with the local host ID file, so only an
                        // active license issued for this exact host matches. The loop stops at the
                        // first such license whether or not it has expired.
                        if (info.IsActive && info.HostID.SequenceEqual(hostIDBytes))
                        {

                            // ExpirationDate is compared against UTC now and converted with
                            // ToLocalTime for display, so it is treated as UTC; the "f" pattern
                            // gives the long date with short time in the current culture.
                            if (info.ExpirationDate < DateTime.UtcNow)
                            {
                                ExistingPrepaidBanner.Visibility = Visibility.Visible;
                                ExistingPrepaidTimeRemaining.Text = info.ExpirationDate.ToLocalTime().ToString("f",
                                                                                                CultureInfo.CurrentCulture
                                                                                                     .DateTimeFormat);
                            }
                            break;
                        }
                    }
                }
                catch (Exception)
                {
                    // Do nothing; just don't display the "Existing hours consumed!" warning
                }
            }

            // FindResource throws if the key is missing; the as-cast yields null if the resource
            // is some other type.
            SystemMenuButtonImage.Source = FindResource("PersonImage") as System.Windows.Media.Imaging.BitmapImage;

            // Runs after the order, the version gate and the prepaid controls are settled, because
            // it reads all of them.
            EnableButtonState();

            InstallLicenseButton.Focus();            
        }

        /// <summary>
        /// Resolves a server-supplied name into a full path strictly inside the temp folder, or
        /// throws InvalidDataException. The trailing backslash in "%temp%\" survives GetFullPath,
        /// so the prefix includes the separator. With temp at C:\T\: "a.exe" gives C:\T\a.exe and
        /// passes, "..\a.exe" gives C:\a.exe and fails, an absolute name replaces the folder in
        /// Path.Combine and fails, and an empty name yields C:\T\ itself, which the length check
        /// rejects. Case is ignored.
        /// </summary>
        private static string GetTempFilePath(string fileName)
        {
            var tempDir = Path.GetFullPath(Environment.ExpandEnvironmentVariables(@"%temp%\"));
            var fullPath = Path.GetFullPath(Path.Combine(tempDir, fileName));
            if (fullPath.Length <= tempDir.Length || !fullPath.StartsWith(tempDir, StringComparison.OrdinalIgnoreCase))
            {
                throw new InvalidDataException("The license installer file name is not valid.");
            }
            return fullPath;
        }

        /// <summary>
        /// Reacts only to UserIsLoggedIn turning false; navigation to login is invoked on the
        /// page's dispatcher so it runs on the UI thread, whichever thread raised the change.
        /// </summary>
        void Globals_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            if (e.PropertyName == "UserIsLoggedIn" && !App.Globals.UserIsLoggedIn)
            {
                Dispatcher.Invoke(new Action(() =>
                {
                    App.NavigationService.Navigate(new Uri("LogIn.xaml", UriKind.Relative));
                }));
            }
        }

        /// <summary>
        /// Derives the action buttons' enabled state and the prepaid panel's look from the active
        /// order and myPrepaidInputIsBad. No order disables all actions and hides the panel. A
        /// prepaid order with zero or fewer days dims the panel to 0.15 opacity, shows the
        /// exhausted banner and disables actions. A prepaid order with days left enables actions
        /// unless the day input is bad, and any other order type enables them.
        /// </summary>
        void EnableButtonState()
        {
            var showPrepaidUI = Visibility.Collapsed;
            var enableInstallButton = false;

            if (App.Globals.ActiveOrderInfo != null)
            {
                if (App.Globals.ActiveOrderInfo.Type == WebULMHost.WebULMHostOrderTypeEnum2.Prepaid)
                {
                    showPrepaidUI = Visibility.Visible;

                    if (App.Globals.ActiveOrderInfo.PrepaidDaysRemaining <= 0)
                    {
                        // No days remain
                        PrepaidBorder.IsEnabled = false;
                        PrepaidBorder.Opacity = 0.15;

                        PrepaidOrderExhaustedBanner.Visibility = Visibility.Visible;
                    }
                    else
                    {
                        PrepaidBorder.IsEnabled = true;
                        PrepaidBorder.Opacity = 1.0;
                        enableInstallButton = !myPrepaidInputIsBad;

                        PrepaidOrderExhaustedBanner.Visibility = Visibility.Collapsed;
                    }
                }
                else
                {
                    enableInstallButton = true;
                }
            }

            InstallLicenseButton.IsEnabled = InstallToDongleButton.IsEnabled = enableInstallButton;
            // Uninstall follows the install buttons, except that the version gate from load forces
            // it off.
            UninstallButton.IsEnabled = (myUninstallDisabled) ? false : enableInstallButton;
            PrepaidBorder.Visibility = showPrepaidUI;
        }
        

        /// <summary>
        /// Deactivates the installed licenses and uninstalls them, checking the exit code of each uninstallation
        /// </summary>
        /// <param name="hostIDEncrypted">the hostID encrypted file as bytes</param>
        /// <param name="deactivated">Indicator that the license was deactivated</param>
        /// <param name="uninstalled">Indicator that the license was uninstalled</param>
        private void SilentUninstallLicense(byte[] hostIDEncrypted, out bool deactivated, out bool uninstalled) 
        {
            // Deactivates every .license file in the license directory with the server, then runs
            // one empty file per server-returned index. Both flags start false, so a refused
            // deactivation returns with neither set.
            uninstalled = false;
            deactivated = false;
            var hostIDPath = App.SimStationDirectory + "license.hostid";
            var licenseExtension = ".license";

            //remove the license files from the folder
            var licenseBytes = new List<byte[]>(); 
            var licenseFilenames = new List<string>();

            // Enumerate license files
            var licenses =
                Directory.GetFiles(App.SimStationDirectory).Where(z => Path.GetExtension(z).Equals(licenseExtension)).
                    ToList();
            // The extension test uses string.Equals, which is ordinal and case-sensitive, so
            // "X.LICENSE" is not collected. Bytes and renamed names are added in the same order,
            // so one index addresses both lists alike.
            foreach (string filepath in licenses)
            {
                var license = File.ReadAllBytes(filepath);
                licenseBytes.Add(license);

                var fileName = Path.GetFileName(filepath);
                var dotIndex = fileName.LastIndexOf(licenseExtension);
                // Only the last ".license" occurrence is swapped: "a.b.license" becomes
                // "a.b.ULMLicense".
                var newfilename = fileName.Remove(dotIndex, licenseExtension.Length).Insert(dotIndex, ".ULMLicense"); //need to change the extension
                licenseFilenames.Add(newfilename);
            }


            var licenseArray = licenseBytes.ToArray();

            WebULMHost.WebULMHostDeactivateLicenseErrorEnum error;
            int[] dongleHostIDIndexes;
            // The service receives the license contents in file enumeration order and returns,
            // through dongleHostIDIndexes, positions into that same order.
            var result = App.WebULMServiceProxy.DeactivateLicense2(
                out error,
                out dongleHostIDIndexes,
                App.Globals.LastUserClientKey, 
                App.Globals.UserID,
                App.Globals.UserToken,
                licenseArray
                );

            if (result != true)
            {
                return;
            }

            // From here on, deactivated stays true even if running the uninstallers fails.
            deactivated = true;

            try
            {
                bool doFirst = true;

                // uninstalled ends true only if at least one index comes back and every process
                // exits with code 0. The first success sets it, any later non-zero exit clears it,
                // and doFirst stops a later success from setting it again. Example: exit codes 0,
                // 1, 0 leave it false; an empty index array leaves it false.
                foreach (int dongleIndex in dongleHostIDIndexes)
                {
                    // A fresh GUID-named folder per index keeps each empty file apart from earlier
                    // runs and other temp content.
                    var rootUninstallTempDir = Path.GetTempPath() + Guid.NewGuid().ToString();
                    System.IO.Directory.CreateDirectory(rootUninstallTempDir);

                    var uninstLicFileName = Path.Combine(rootUninstallTempDir,licenseFilenames[dongleIndex]);

                    // Process.Start with a file path goes through the shell, so what runs is the
                    // program associated with the .ULMLicense extension; the file itself is empty.
                    File.Create(uninstLicFileName).Close();

                    var process = System.Diagnostics.Process.Start(uninstLicFileName);
                    //wait max of 20 seconds and check for exit code
                    process.WaitForExit(20000);
                    // If the process is still running after 20 seconds, reading ExitCode throws.
                    // The catch below then puts the exception text in InfoMessage and leaves
                    // uninstalled at its current value.
                    if (process.ExitCode == 0)
                    {
                        if (doFirst)
                        {
                            uninstalled = true;
                        }
                    }
                    else
                    {
                        uninstalled = false;
                    }

                    doFirst = false;
                }
            }
            catch (Exception ex)
            {
                App.Globals.InfoMessage = ex.Message;
            }
        }

        /// <summary>
        /// Activates the order key for this computer and runs the installer the server returns. If
        /// that installer fails or throws, SilentUninstallLicense deactivates again, and the
        /// message reflects how far that got. Every exception is caught before the final cursor
        /// reset, so the wait cursor is cleared on all paths.
        /// </summary>
        private void Install_Click(object sender, RoutedEventArgs e)
        {
            Mouse.OverrideCursor = Cursors.Wait;
            App.Globals.ClearInfoMessage();

            // GenerateHostIDFile(false) must report success before the host ID file is read below;
            // on failure, the cursor is restored and nothing else happens.
            if (App.GenerateHostIDFile(false) == false)
            {
                Mouse.OverrideCursor = null;
                return;
            }


            // Execute the Activate License query and write the settings file and Uninstall Exe file
            try 
            {
                var hostIDPath = App.SimStationDirectory + "license.hostid";
                byte[] hostIDBytes = File.ReadAllBytes(hostIDPath);
                WebULMHost.WebULMHostActivateLicenseErrorEnum error;
                long requestID = 0;
                string uninstallLicenseFileName;
                byte[] uninstallLicenseFileBytes;

                // Non-prepaid orders always request one day. For prepaid orders, unparseable combo
                // text also falls back to one, so "abc" sends 1; EnableButtonState already keeps
                // this button disabled while the text is bad.
                var numDaysToActivate = 1;
                if (App.Globals.ActiveOrderInfo.Type == WebULMHost.WebULMHostOrderTypeEnum2.Prepaid)
                {
                    try
                    {
                        numDaysToActivate = Convert.ToInt32(NumDaysToActivate.Text);
                    }
                    catch (Exception)
                    {
                        
                    }
                }

                // On success, the service returns the installer's file name and contents; on
                // failure, only error is meaningful, and it is mapped to a message below.
                var result = App.WebULMServiceProxy.ActivateLicense(
                                    out error,
                                    out requestID,
                                    out uninstallLicenseFileName,
                                    out uninstallLicenseFileBytes,
                                    App.Globals.LastUserClientKey, 
                                    App.Globals.UserID, 
                                    App.Globals.UserToken, 
                                    hostIDBytes, 
                                    numDaysToActivate);
                if (result == true)
                {
                    // Write the UninstallLicense file to a temporary file
                    try
                    {
                        // The server-chosen name goes through GetTempFilePath, which throws for
                        // names that would leave the temp folder; that exception takes the
                        // rollback catch below.
                        var uninstLicFileName = GetTempFilePath(uninstallLicenseFileName);
                        using (FileStream fs = new FileStream(uninstLicFileName, FileMode.Create, FileAccess.Write))
                        {
                            fs.Write(uninstallLicenseFileBytes, 0, uninstallLicenseFileBytes.Length);
                        }

                        // The installer's exit code, read after waiting at most 20 seconds,
                        // decides success; a process still running makes ExitCode throw, which
                        // also takes the rollback catch.
                        var process = System.Diagnostics.Process.Start(uninstLicFileName);
                        //wait max of 20 seconds and check for exit code
                        process.WaitForExit(20000);
                        if (process.ExitCode == 0)
                        {
                            App.Globals.InfoMessage = "Congratulations, your Honeywell product license has been installed.";
                            AppExitButton.Visibility = Visibility.Visible;
                        }
                        else
                        {

                            // uninstall a specific license
                            bool deactivated;
                            bool uninstalled;
                            // The three messages map the rollback outcome: deactivated and
                            // uninstalled, deactivated but an uninstaller failed, or deactivation
                            // refused.
                            SilentUninstallLicense(hostIDBytes, out deactivated, out uninstalled);
                            if (deactivated)
                            {
                                if (uninstalled)
                                {
                                    App.Globals.InfoMessage = "License installation failed: Please check your internet connection and try again.";
                                }
                                else
                                {
                                    App.Globals.InfoMessage = "License installation failed: Please check that the Honeywell License Manager (ULM) is installed and try again.";
                                }
                            }
                            else
                            {
                                App.Globals.InfoMessage = "License installation failed: Please contact Honeywell Support.";
                            }

                        }

                        // Reached only when nothing above threw; the exception path does not
                        // delete the written file.
                        File.Delete(uninstLicFileName);
                    }
                    catch (Exception)
                    {
                        bool deactivatedAfterError;
                        bool uninstalledAfterError;
                        // Any failure after activation, including writing or starting the
                        // installer, also runs the deactivate-and-uninstall step; its flags are
                        // ignored and a fixed message is shown.
                        SilentUninstallLicense(hostIDBytes, out deactivatedAfterError, out uninstalledAfterError);
                        App.Globals.InfoMessage = "License installation failed: Please contact Honeywell Support.";
                    }
                }
                else
                {
                    // Maps each listed activation error to its own message; any other value falls
                    // to the connection message.
                    switch (error)
                    {
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.ClientKeyDoesntExist:
                            App.Globals.InfoMessage = "License activation failed: Order Key is invalid.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.LicenseAlreadyActivated:
                            App.Globals.InfoMessage = "License activation failed: Order Key is already activated on this computer.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.LicenseExpired:
                            App.Globals.InfoMessage = "License activation failed: Order Key licenses have expired.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NotEnoughActivationsAvailable:
                            App.Globals.InfoMessage = "License activation failed: Order Key is already installed on as many systems as allowed. You may move licenses here by uninstalling this Order Key from any other computer you have installed it to.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.OnlyOneActivationPermitted:
                            App.Globals.InfoMessage = "License activation failed: Only one activation allowed at a time.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.UserLockedForSingleBucketsOnly:
                            App.Globals.InfoMessage = "License activation failed: User is locked for single buckets only.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.UserNotRegisteredForClientKey:
                            App.Globals.InfoMessage = "License activation failed: You are not registered to install that Order Key.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NoVMStandaloneActivation:
                            App.Globals.InfoMessage = "This license cannot be installed on the target computer because it contains Product(s) not allowed to run standalone on a virtual machine (VM).";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NoVMNetworkActivation:
                            App.Globals.InfoMessage = "This license contains network licenses that cannot be installed on a virtual machine (VM).";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NotEnoughDaysRemaining:
                            App.Globals.InfoMessage = "License activation failed: Order Key does not have enough prepaid days remaining.";
                            break;
                        default:
                            App.Globals.InfoMessage = "License activation failed: Please check your internet connection and try again.";
                            break;
                    }
                }
            }
            catch (Exception ex) 
            { 
                // Failures before or during the activation call, such as reading the host ID file,
                // surface with the exception text appended.
                App.Globals.InfoMessage = "License activation failed: " + ex.Message;
            }

            Mouse.OverrideCursor = null;
        }

        /// <summary>
        /// Same flow as Install_Click, but with GenerateHostIDFile(true) and dongle-specific
        /// messages. There is no deactivation step: a failing or throwing installer only sets a
        /// failure message, and the outer catch omits the exception text.
        /// </summary>
        private void InstallToDongle_Click(object sender, RoutedEventArgs e)
        {
            Mouse.OverrideCursor = Cursors.Wait;
            App.Globals.ClearInfoMessage();

            if (App.GenerateHostIDFile(true) == false)
            {
                Mouse.OverrideCursor = null;
                return;
            }


            // Execute the Activate License query and write the settings file and Uninstall Exe file
            try
            {
                var hostIDPath = App.SimStationDirectory + "license.hostid";
                byte[] hostIDBytes = File.ReadAllBytes(hostIDPath);
                WebULMHost.WebULMHostActivateLicenseErrorEnum error;
                long requestID = 0;
                string uninstallLicenseFileName;
                byte[] uninstallLicenseFileBytes;

                var numDaysToActivate = 1;
                if (App.Globals.ActiveOrderInfo.Type == WebULMHost.WebULMHostOrderTypeEnum2.Prepaid)
                {
                    try
                    {
                        numDaysToActivate = Convert.ToInt32(NumDaysToActivate.Text);
                    }
                    catch (Exception)
                    {

                    }
                }

                var result = App.WebULMServiceProxy.ActivateLicense(
                                    out error,
                                    out requestID,
                                    out uninstallLicenseFileName,
                                    out uninstallLicenseFileBytes,
                                    App.Globals.LastUserClientKey,
                                    App.Globals.UserID,
                                    App.Globals.UserToken,
                                    hostIDBytes,
                                    numDaysToActivate);
                if (result == true)
                {
                    // Write the UninstallLicense file to a temporary file
                    try
                    {
                        var uninstLicFileName = GetTempFilePath(uninstallLicenseFileName);
                        using (FileStream fs = new FileStream(uninstLicFileName, FileMode.Create, FileAccess.Write))
                        {
                            fs.Write(uninstallLicenseFileBytes, 0, uninstallLicenseFileBytes.Length);
                        }

                        var process = System.Diagnostics.Process.Start(uninstLicFileName);
                        //wait max of 20 seconds and check for exit code
                        process.WaitForExit(20000);
                        if (process.ExitCode == 0)
                        {
                            App.Globals.InfoMessage = "Congratulations, your Honeywell product license has been installed to your dongle.";
                            AppExitButton.Visibility = Visibility.Visible;
                        }
                        else
                        {
                            App.Globals.InfoMessage = "License installation failed: Please check your internet connection and dongle connection and try again.";
                        }

                        File.Delete(uninstLicFileName);
                    }
                    catch (Exception)
                    {
                        App.Globals.InfoMessage = "License installation failed: Please check your internet connection and try again.";
                    }
                }
                else
                {
                    switch (error)
                    {
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.ClientKeyDoesntExist:
                            App.Globals.InfoMessage = "License activation failed: Order Key is invalid.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.LicenseAlreadyActivated:
                            App.Globals.InfoMessage = "License activation failed: Order Key is already activated on this computer.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.LicenseExpired:
                            App.Globals.InfoMessage = "License activation failed: Order Key licenses have expired.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NotEnoughActivationsAvailable:
                            App.Globals.InfoMessage = "License activation failed: Order Key is already installed on as many systems as allowed. You may move licenses here by uninstalling this Order Key from any other computer you have installed it to.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.OnlyOneActivationPermitted:
                            App.Globals.InfoMessage = "License activation failed: Only one activation allowed at a time.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.UserLockedForSingleBucketsOnly:
                            App.Globals.InfoMessage = "License activation failed: User is locked for single buckets only.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.UserNotRegisteredForClientKey:
                            App.Globals.InfoMessage = "License activation failed: You are not registered to install that Order Key.";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NoVMStandaloneActivation:
                            App.Globals.InfoMessage = "This license cannot be installed on the target computer because it contains Product(s) not allowed to run standalone on a virtual machine (VM).";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NoVMNetworkActivation:
                            App.Globals.InfoMessage = "This license contains network licenses that cannot be installed on a virtual machine (VM).";
                            break;
                        case WebULMHost.WebULMHostActivateLicenseErrorEnum.NotEnoughDaysRemaining:
                            App.Globals.InfoMessage = "License activation failed: Order Key does not have enough prepaid days remaining.";
                            break;
                        default:
                            App.Globals.InfoMessage = "License activation failed: Please check your internet connection and try again.";
                            break;
                    }
                }
            }
            catch (Exception)
            {
                App.Globals.InfoMessage = "License activation failed: Please check your internet connection and try again.";
            }

            Mouse.OverrideCursor = null;
        }

        /// <summary>
        /// Asks for confirmation, then deactivates every local license file with the server and
        /// runs an uninstaller per returned index. The wait cursor is set before the dialog and
        /// cleared at the end whether the user confirms or cancels.
        /// </summary>
        private void Uninstall_Click(object sender, RoutedEventArgs e)
        {
            Mouse.OverrideCursor = Cursors.Wait;
            App.Globals.ClearInfoMessage();

            if (System.Windows.MessageBox.Show("Are you sure you want to remove the licenses of this Order Key from this computer? If so you can reinstall the Order Key on this or another computer.", "Uninstall Licenses", MessageBoxButton.OKCancel, MessageBoxImage.Exclamation, MessageBoxResult.OK) == MessageBoxResult.OK)
            {
                // Execute the deactivate license and uninstall licenses from this computer
                try
                {
                    var licenseExtension = ".license";

                    var hostIDPath = App.SimStationDirectory + "license.hostid";
                    var hostIDBytes = File.ReadAllBytes(hostIDPath);


                    //remove the license files from the folder
                    var licenseBytes = new List<byte[]>();
                    
                    var licenseFilenames = new List<string>();

                    // Enumerate license files
                    var licenses =
                        Directory.GetFiles(App.SimStationDirectory).Where(
                            z => Path.GetExtension(z).Equals(licenseExtension)).ToList();
                    foreach (string filepath in licenses)
                    {
                        var license = File.ReadAllBytes(filepath);
                        licenseBytes.Add(license);

                        var fileName = Path.GetFileName(filepath);
                        var dotIndex = fileName.LastIndexOf(licenseExtension);
                        var newfilename = fileName.Remove(dotIndex, licenseExtension.Length).Insert(dotIndex, ".ULMLicense"); //need to change the extension
                        licenseFilenames.Add(newfilename);
                    }


                    var licenseArray = licenseBytes.ToArray();


                    WebULMHost.WebULMHostDeactivateLicenseErrorEnum error;
                    int[] dongleHostIDIndexes;
                    var result = App.WebULMServiceProxy.DeactivateLicense2(
                                        out error,
                                        out dongleHostIDIndexes,
                                        App.Globals.LastUserClientKey, 
                                        App.Globals.UserID,
                                        App.Globals.UserToken,
                                        licenseArray);
                    // Besides success, a reply that the license is not active or is already
                    // deactivated still proceeds to the local uninstall.
                    if (result == true || error == WebULMHost.WebULMHostDeactivateLicenseErrorEnum.LicenseNotActive || error == WebULMHost.WebULMHostDeactivateLicenseErrorEnum.LicenseAlreadyDeactivated)
                    {
                        // Write the UninstallLicense file to a temporary file
                        try
                        {
                            var failures = new List<string>();
                            // Each returned index selects a renamed name from licenseFilenames. An
                            // empty file with that name, in a fresh GUID folder, is started
                            // through the shell and waited on for up to 20 seconds.
                            foreach (int dongleHostIDIndex in dongleHostIDIndexes)
                            {
                                var rootUninstallTempDir = Path.GetTempPath() + Guid.NewGuid().ToString();
                                System.IO.Directory.CreateDirectory(rootUninstallTempDir);
                                // Write the UninstallLicense file to a temporary file
                                var uninstLicFileName = Path.Combine(rootUninstallTempDir, licenseFilenames[dongleHostIDIndex]);

                                File.Create(uninstLicFileName).Close();

                                var process = System.Diagnostics.Process.Start(uninstLicFileName);
                                //wait max of 20 seconds and check for exit code
                                process.WaitForExit(20000);
                                if (process.ExitCode == 0)
                                {
                                    App.Globals.InfoMessage = "Congratulations, your Honeywell product license has been uninstalled.";
                                    AppExitButton.Visibility = Visibility.Visible;
                                }
                                else
                                {
                                    // Failures are collected by file name, and the success message
                                    // set inside the loop is overwritten by the summary after it.
                                    // Example: two failing files give "License uninstallation
                                    // failed (a.ULMLicense,b.ULMLicense): ...".
                                    failures.Add(licenseFilenames[dongleHostIDIndex]);
                                }

                            }
                            if (failures.Count == 0)
                            {
                                App.Globals.InfoMessage = "Congratulations, your Honeywell product license has been uninstalled.";
                                AppExitButton.Visibility = Visibility.Visible;
                            }
                            else
                            {
                                var failMessage = String.Join(",",failures.ToArray());
                                App.Globals.InfoMessage = "License uninstallation failed (" + failMessage + "): Please check that the Honeywell License Manager (ULM) is installed and try again.";
                            }

                           

                        }
                        catch (Exception)
                        {
                            // Any exception while running the uninstallers, including a process
                            // still running after 20 seconds, is still reported as uninstalled;
                            // the server has already accepted the deactivation or reported it
                            // inactive at this point.
                            App.Globals.InfoMessage = "Congratulations, your Honeywell product license has been uninstalled.";
                        }
                    }
                    else
                    {
                        // Only an unknown order key gets its own message; every other deactivation
                        // error is reported as a connection problem.
                        switch (error)
                        {
                            case WebULMHost.WebULMHostDeactivateLicenseErrorEnum.ClientKeyDoesntExist:
                                App.Globals.InfoMessage = "License deactivation failed: The Order Key is not valid.";
                                break;
                            default:
                                App.Globals.InfoMessage = "License deactivation failed: Please check your internet connection and try again.";
                                break;
                        }
                    }
                }
                catch (Exception)
                {
                    // Failures reading the host ID file or a license file, or the service call
                    // throwing, end here.
                    App.Globals.InfoMessage = "License deactivation failed read: Please check your internet connection and try again.";
                }
            }
            Mouse.OverrideCursor = null;
        }

        /// <summary>
        /// Rebuilds the description pane from the selected product's Description, which is parsed
        /// as XAML that must produce a Section. Its blocks are then moved one at a time into the
        /// pane's document.
        /// </summary>
        private void ProductsList_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            ProductDescription.Document.Blocks.Clear();
            if (ProductsList.SelectedItem != null)
            {
                ListBoxItem item = ProductsList.SelectedItem as ListBoxItem;                
                if (item != null && item.Tag != null)
                {
                    WebULMHost.WebULMHostProductInfo2 product = item.Tag as WebULMHost.WebULMHostProductInfo2;

                    StringReader stringReader = new StringReader(product.Description);
                    XmlReader xmlReader = XmlReader.Create(stringReader);
                    try
                    {
                        Section section = System.Windows.Markup.XamlReader.Load(xmlReader) as Section;
                        if (section != null && section.Blocks != null)
                        {
                            // The loop ends because adding FirstBlock to the pane's document takes
                            // it out of the section, so Count drops by one each pass.
                            while (section.Blocks.Count > 0)
                            {
                                ProductDescription.Document.Blocks.Add(section.Blocks.FirstBlock);
                            }
                        }
                    }
                    catch (Exception)
                    {
                        // Any parse or load failure replaces the pane's content with a fixed
                        // Section holding a single "Product description unavailable" paragraph.
                        ProductDescription.Text = @"<Section xml:space=""preserve"" HasTrailingParagraphBreakOnPaste=""False"" xmlns=""http://schemas.microsoft.com/winfx/2006/xaml/presentation""><Paragraph FontSize=""11"" FontFamily=""Portable User Interface"" Foreground=""#FF000000"" FontWeight=""Normal"" FontStyle=""Normal"" FontStretch=""Normal"" TextAlignment=""Left""><Run Text=""Product description unavailable"" /></Paragraph></Section>";
                    }
                }
            }
        }

        /// <summary>
        /// Validates the day count against PrepaidDaysRemaining and records the result in
        /// myPrepaidInputIsBad. Example with 12 days left: "15" shows the insufficient-days banner
        /// on a yellow background, "abc" or "" turns both controls red, and "7" moves the expiry
        /// date to now plus seven days. Any integer not above the remaining days passes this check.
        /// </summary>
        private void NumDaysToActivate_TextChanged(object sender, TextChangedEventArgs e)
        {
            if (App.Globals.ActiveOrderInfo == null)
            {
                return;
            }

            var cb = NumDaysToActivate;
            var dp = DateOfLicenseExpiry;
            // State is reset first, so a corrected entry clears the colours and banner left by an
            // earlier bad one.
            dp.Background = cb.Background = null;
            InsufficientDaysRemainBanner.Visibility = Visibility.Hidden;
            myPrepaidInputIsBad = false;

            var combo = sender as ComboBox;
            var txt = combo.Text;

            try
            {
                var daysRequested = int.Parse(txt);
                if (daysRequested > App.Globals.ActiveOrderInfo.PrepaidDaysRemaining)
                {                    
                    InsufficientDaysRemainBanner.Visibility = Visibility.Visible;
                    dp.Background = cb.Background = App.LightYellowBrush;
                    myPrepaidInputIsBad = true;
                }
                else
                {
                    DateOfLicenseExpiry.SelectedDate = DateTime.Now.AddDays(daysRequested);
                }
            }
            catch
            {
                dp.Background = cb.Background = App.LightRedBrush;
                myPrepaidInputIsBad = true;
            }
            // Called on every path, so the action buttons follow the new validity at once.
            EnableButtonState();
        }

        private void DateOfLicenseExpiry_SelectedDateChanged(object sender, SelectionChangedEventArgs e)
        {
            var picker = sender as DatePicker;
            // The picker's text holds only the date and is parsed with the current culture, so its
            // difference from today's midnight is a whole number of days; a date three days ahead
            // gives 3.
            var selDate = DateTime.Parse(picker.Text);
            var today = DateTime.Today;
            var days = selDate.Subtract(today).TotalDays;
            // Convert.ToInt32 rounds to the nearest integer, with ties to even, rather than
            // truncating; the result only decides whether the date is today or earlier.
            var roundDownDays = Convert.ToInt32(days);
            // Today or any past date resets the request to one day and the picker to today.
            if (roundDownDays <= 0)
            {
                NumDaysToActivate.Text = "1";
                picker.SelectedDate = today;
            }
            else
            {
                // so dates still expire at correct time
                NumDaysToActivate.Text = days.ToString();
            }
        }
                
        /// <summary>
        /// Closes the whole application; the button is made visible only after a success message.
        /// </summary>
        private void AppExitButton_Click(object sender, RoutedEventArgs e)
        {
            System.Windows.Application.Current.Shutdown();
        }

        private void ActiveLicenseDetails_Click(object sender, RoutedEventArgs e)
        {
            ((NavigationWindow)System.Windows.Application.Current.MainWindow).Navigate(new Uri("ActiveLicenseInfo.xaml", UriKind.Relative));
        }

        /// <summary>
        /// Globals_PropertyChanged watches for UserIsLoggedIn turning false and returns the page to
        /// login, provided App.Globals raises PropertyChanged for it.
        /// </summary>
        private void MenuItem_SignOut(object sender, RoutedEventArgs e)
        { 
            App.Globals.UserIsLoggedIn = false;
            App.Globals.InfoMessage = String.Empty;
        }

        /// <summary>
        /// True from the moment the system menu is opened until its Closed event. While it is set,
        /// the button keeps its glow on mouse leave, and further clicks do nothing.
        /// </summary>
        private bool mySystemMenuIsOpen;

        /// <summary>
        /// Adds an orange drop shadow with zero depth, which draws as a glow around the button; an
        /// existing effect is left in place.
        /// </summary>
        private void SystemMenuButton_MouseEnter(object sender, MouseEventArgs e)
        {
            if ((sender as Button).Effect == null)
            {
                (sender as Button).Effect = new System.Windows.Media.Effects.DropShadowEffect() { Color = System.Windows.Media.Colors.Orange, ShadowDepth = 0 };
            }
        }

        private void SystemMenuButton_MouseLeave(object sender, MouseEventArgs e)
        {
            if (!mySystemMenuIsOpen)
            {
                (sender as Button).Effect = null;
            }
        }

        /// <summary>
        /// Opens the button's context menu to its left. The vertical and horizontal offsets are
        /// bound to the menu's own ActualHeight and ActualWidth through ReturnParameterConverter,
        /// with the button's actual height and width as parameters, so they are re-evaluated
        /// whenever the menu's size changes.
        /// </summary>
        private void SystemMenuButton_Click(object sender, RoutedEventArgs e)
        {
            if (!mySystemMenuIsOpen)
            {
                var contextMenu = (sender as Button).ContextMenu;
                // SystemMenu_Closed is what clears mySystemMenuIsOpen and the glow once the menu
                // closes.
                contextMenu.Closed += SystemMenu_Closed;
                contextMenu.IsEnabled = true;
                contextMenu.PlacementTarget = (sender as Button);
                contextMenu.Placement = System.Windows.Controls.Primitives.PlacementMode.Left;
                Binding myBindingY = new Binding("ActualHeight");
                myBindingY.Source = SystemMenuButton.ContextMenu;
                myBindingY.Converter = new ReturnParameterConverter();
                myBindingY.ConverterParameter = SystemMenuButton.ActualHeight;
                contextMenu.SetBinding(ContextMenu.VerticalOffsetProperty, myBindingY);
                Binding myBindingX = new Binding("ActualWidth");
                myBindingX.Source = SystemMenuButton.ContextMenu;
                myBindingX.Converter = new ReturnParameterConverter();
                myBindingX.ConverterParameter = SystemMenuButton.ActualWidth;
                contextMenu.SetBinding(ContextMenu.HorizontalOffsetProperty, myBindingX);
                contextMenu.IsOpen = mySystemMenuIsOpen = true;
            }
        }

        /// <summary>
        /// Clears the open flag, then reuses the mouse-leave handler on the menu's placement
        /// target, the button, to remove the glow; the null event args are not read there.
        /// </summary>
        private void SystemMenu_Closed(object sender, RoutedEventArgs e)
        {
            mySystemMenuIsOpen = false;
            SystemMenuButton_MouseLeave((sender as ContextMenu).PlacementTarget, null);
        }
    }
}
