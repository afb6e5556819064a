using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.ServiceModel;
using System.Text.RegularExpressions;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Navigation;
using System.Xml;
using WebULMConfig.Properties;
using WebULMConfig.WebULMHost;

namespace WebULMConfig
{
    /// <summary>
    /// Opens MainWindow on the start page and holds what the pages share: the signed-in user,
    /// the licence service client, the folders and addresses from the settings and the routing
    /// code lookups.
    /// </summary>
    public partial class App : Application
    {
        private static readonly GlobalData theGlobals = new GlobalData();
        private static WebULMHostClient theServiceProxy;

        public App()
        {
            // InfoMessage is shown in the MessageBlock of the page on screen, and carried to the
            // next page when a page sets it and navigates.
            Globals.PropertyChanged += (sender, e) =>
            {
                if (e.PropertyName == "InfoMessage")
                {
                    Dispatcher.Invoke(new Action(() => ShowInfoMessage(MainWindow == null ? null : MainWindow.Content)));
                }
            };
            Navigated += (sender, e) => ShowInfoMessage(e.Content);
        }

        private static void ShowInfoMessage(object content)
        {
            FrameworkElement page = content as FrameworkElement;
            TextBlock block = page == null ? null : page.FindName("MessageBlock") as TextBlock;
            if (block != null)
            {
                block.Text = Globals.InfoMessage;
            }
        }

        protected override void OnExit(ExitEventArgs e)
        {
            Settings.Default.Save();
            base.OnExit(e);
        }

        public static GlobalData Globals
        {
            get { return theGlobals; }
        }

        /// <summary>
        /// The licence service client; its address is the WebULMHostAddress setting.
        /// </summary>
        public static WebULMHostClient WebULMServiceProxy
        {
            get
            {
                if (theServiceProxy == null)
                {
                    string address = Settings.Default.WebULMHostAddress;
                    BasicHttpBinding binding = new BasicHttpBinding(address.StartsWith("https:", StringComparison.OrdinalIgnoreCase) ? BasicHttpSecurityMode.Transport : BasicHttpSecurityMode.None);
                    binding.MaxReceivedMessageSize = int.MaxValue;
                    binding.ReaderQuotas = XmlDictionaryReaderQuotas.Max;
                    theServiceProxy = new WebULMHostClient(binding, new EndpointAddress(address));
                }
                return theServiceProxy;
            }
        }

        public static NavigationService NavigationService
        {
            get { return ((NavigationWindow)Current.MainWindow).NavigationService; }
        }

        public static void GoBack()
        {
            if (NavigationService.CanGoBack)
            {
                NavigationService.GoBack();
            }
        }

        /// <summary>
        /// Folder of the license files and license.hostid, ending with a path separator.
        /// </summary>
        public static string SimStationDirectory
        {
            get { return Environment.ExpandEnvironmentVariables(Settings.Default.SimStationDirectory); }
        }

        /// <summary>
        /// Folder of the SimStation tools (MailTo.exe, SetAlternateHosts.exe), ending with a path separator.
        /// </summary>
        public static string SimStationExecutablesDirectory
        {
            get { return Environment.ExpandEnvironmentVariables(Settings.Default.SimStationExecutablesDirectory); }
        }

        public static string CommonProgramFilesx86
        {
            get { return Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFilesX86); }
        }

        public static string WebsiteBaseAddress
        {
            get { return Settings.Default.WebsiteBaseAddress; }
        }

        public static string CustomerLoginWebsiteAddress
        {
            get { return Settings.Default.CustomerLoginWebsiteAddress; }
        }

        /// <summary>
        /// The customer's details entered in the CustomerInfo window; needed for "EV" routing codes.
        /// </summary>
        public static string CustomerInfo { get; set; }

        public static Brush LightYellowBrush
        {
            get { return Brushes.LightYellow; }
        }

        public static Brush LightRedBrush
        {
            get { return theLightRedBrush; }
        }

        private static readonly Brush theLightRedBrush = CreateFrozenBrush(Color.FromRgb(0xFF, 0xC0, 0xC0));

        private static Brush CreateFrozenBrush(Color color)
        {
            SolidColorBrush brush = new SolidColorBrush(color);
            brush.Freeze();
            return brush;
        }

        #region Routing codes

        /// <summary>
        /// One entry of the RoutingCodes setting: "code;description;license request email;support email".
        /// </summary>
        public class RoutingInfo
        {
            public string Code { get; private set; }
            public string Description { get; private set; }
            public string EmailAddress { get; private set; }
            public string SupportEmailAddress { get; private set; }

            internal static RoutingInfo Find(string code)
            {
                foreach (string entry in Settings.Default.RoutingCodes)
                {
                    string[] fields = entry.Split(';');
                    if (string.Equals(fields[0].Trim(), code, StringComparison.OrdinalIgnoreCase))
                    {
                        return new RoutingInfo
                        {
                            Code = fields[0].Trim(),
                            Description = fields.Length > 1 ? fields[1] : string.Empty,
                            EmailAddress = fields.Length > 2 ? fields[2] : string.Empty,
                            SupportEmailAddress = fields.Length > 3 ? fields[3] : string.Empty
                        };
                    }
                }
                return null;
            }
        }

        /// <summary>
        /// The routing code of the current client key: what follows its fourth group ("YYC" in
        /// "xxxx-xxxx-xxxx-xxxx-YYC"), or empty.
        /// </summary>
        public static string GetRoutingCode()
        {
            string key = Globals.LastUserClientKey ?? string.Empty;
            return key.Length > 20 ? key.Substring(20).ToUpperInvariant() : string.Empty;
        }

        /// <summary>
        /// The routing information of the current client key, or null for an unknown routing code.
        /// </summary>
        public static RoutingInfo GetActiveRoutingInfo
        {
            get { return RoutingInfo.Find(GetRoutingCode()); }
        }

        public static bool IsValidRoutingCode(string routingCode)
        {
            return RoutingInfo.Find(routingCode) != null;
        }

        /// <summary>
        /// A key of four groups of four hex digits and a known routing code, separated by dashes,
        /// whose third and fourth groups carry the checksum that ConfigLocal checks for a typed key.
        /// </summary>
        public static bool IsValidOrderKey(string key)
        {
            if (key == null
                || !Regex.IsMatch(key, "^[0-9a-fA-F]{4}-[0-9a-fA-F]{4}-[0-9a-fA-F]{4}-[0-9a-fA-F]{4}-[A-Za-z]{3}$"))
            {
                return false;
            }
            NumberStyles hex = NumberStyles.AllowHexSpecifier;
            short segment1 = short.Parse(key.Substring(0, 4), hex);
            short segment2 = short.Parse(key.Substring(5, 4), hex);
            short segment3 = short.Parse(key.Substring(10, 4), hex);
            short validationSegment = short.Parse(key.Substring(15, 4), hex);
            return segment3 == (short)(segment1 * 13 + segment2 * 42)
                && validationSegment == (short)(segment1 ^ segment2 ^ segment3)
                && IsValidRoutingCode(key.Substring(20));
        }

        public static bool IsInternalClientKey(string key)
        {
            string intCode;
            return IsInternalClientKey(key, out intCode);
        }

        /// <summary>
        /// True when the first 19 characters of key match an entry of the InternalClientKeys
        /// setting; intCode is then that entry, the full key with its routing code.
        /// </summary>
        public static bool IsInternalClientKey(string key, out string intCode)
        {
            intCode = null;
            if (key == null || key.Length < 19)
            {
                return false;
            }
            foreach (string entry in Settings.Default.InternalClientKeys)
            {
                if (entry.Length >= 19 && string.Compare(entry, 0, key, 0, 19, StringComparison.OrdinalIgnoreCase) == 0)
                {
                    intCode = entry;
                    return true;
                }
            }
            return false;
        }

        public static bool GetEmailAddresses(string routingCode, out string routingAddress, out string customerAddress)
        {
            RoutingInfo info = RoutingInfo.Find(routingCode);
            routingAddress = info == null ? string.Empty : info.EmailAddress;
            customerAddress = Globals.UserEmail ?? string.Empty;
            return routingAddress.Length > 0;
        }

        /// <summary>
        /// Text that follows "Please contact Support": " at " and the address, or empty when the
        /// routing code has none.
        /// </summary>
        public static string GetSupportEmailAddress(string routingCode)
        {
            RoutingInfo info = RoutingInfo.Find(routingCode);
            return info == null || info.SupportEmailAddress.Length == 0 ? string.Empty : " at " + info.SupportEmailAddress;
        }

        #endregion

        /// <summary>
        /// Writes license.hostid into SimStationDirectory with the SimStation host ID tool
        /// (GenerateHostID.exe in SimStationExecutablesDirectory; "/dongle" for the dongle's ID).
        /// </summary>
        public static bool GenerateHostIDFile(bool forDongle)
        {
            string hostIDFile = SimStationDirectory + "license.hostid";
            try
            {
                ProcessStartInfo psi = new ProcessStartInfo(SimStationExecutablesDirectory + "GenerateHostID.exe",
                    "\"" + hostIDFile + "\"" + (forDongle ? " /dongle" : string.Empty)) { CreateNoWindow = true, UseShellExecute = false };
                using (Process process = Process.Start(psi))
                {
                    process.WaitForExit();
                    if (process.ExitCode == 0 && File.Exists(hostIDFile))
                    {
                        return true;
                    }
                }
                Globals.InfoMessage = "Failed to generate the host ID file " + hostIDFile + ".";
            }
            catch (Exception ex)
            {
                Globals.InfoMessage = ex.Message;
            }
            return false;
        }

        public static void OpenHelp(string topic)
        {
            try
            {
                Process.Start(WebsiteBaseAddress + "/Help?MrWizard&Topic=" + Uri.EscapeDataString(topic));
            }
            catch (Exception ex)
            {
                Globals.InfoMessage = ex.Message;
            }
        }

        /// <summary>
        /// The signed-in user and the state the pages hand on to each other. The remembered
        /// client key, email and password ("Stay signed in") are user settings.
        /// </summary>
        public class GlobalData : INotifyPropertyChanged
        {
            private string myInfoMessage = string.Empty;
            private bool myUserIsLoggedIn;

            public event PropertyChangedEventHandler PropertyChanged;

            private void OnPropertyChanged(string name)
            {
                PropertyChangedEventHandler handler = PropertyChanged;
                if (handler != null)
                {
                    handler(this, new PropertyChangedEventArgs(name));
                }
            }

            public string InfoMessage
            {
                get { return myInfoMessage; }
                set
                {
                    myInfoMessage = value ?? string.Empty;
                    OnPropertyChanged("InfoMessage");
                }
            }

            public void ClearInfoMessage()
            {
                InfoMessage = string.Empty;
            }

            public string LastUserClientKey
            {
                get { return Settings.Default.LastUserClientKey; }
                set { Settings.Default.LastUserClientKey = value; }
            }

            public string UserEmail
            {
                get { return Settings.Default.LastUserEmail; }
                set { Settings.Default.LastUserEmail = value; }
            }

            public string LastUserEmail
            {
                get { return UserEmail; }
            }

            public string UserPassword
            {
                get { return Settings.Default.UserPassword; }
                set { Settings.Default.UserPassword = value; }
            }

            /// <summary>
            /// A stored password means the user chose "Stay signed in".
            /// </summary>
            public bool UserLoginIsPersistent
            {
                get { return !string.IsNullOrEmpty(UserPassword); }
            }

            public long UserID { get; set; }

            public byte[] UserToken { get; set; }

            /// <summary>
            /// Signing out (or a failed sign-in) clears the user's ID, token and stored password.
            /// </summary>
            public bool UserIsLoggedIn
            {
                get { return myUserIsLoggedIn; }
                set
                {
                    myUserIsLoggedIn = value;
                    if (!value)
                    {
                        UserID = 0;
                        UserToken = null;
                        UserPassword = string.Empty;
                    }
                    OnPropertyChanged("UserIsLoggedIn");
                }
            }

            public WebULMHostOrderInfo2 ActiveOrderInfo { get; set; }
        }
    }
}
