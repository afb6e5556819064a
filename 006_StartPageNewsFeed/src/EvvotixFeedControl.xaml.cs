/*
 * Code-behind for the feed's WPF user control, handing every link click to the system's handler
 * for the URI. Two entry points lead to GoToUri: the GoToPage command, whose string parameter must
 * be a well-formed absolute URI, and hyperlink RequestNavigate events. GoToUri launches only http,
 * https and mailto URIs. It tries Process.Start first, and if that throws it retries through "cmd
 * /c start" with the URI escaped for the command line.
 */
using System;
using System.Diagnostics;
using System.Text;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Navigation;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Interaction logic for EvvotixFeedControl.xaml
    /// </summary>
    public partial class EvvotixFeedControl : UserControl
    {
        public EvvotixFeedControl()
        {
            InitializeComponent();
            CommandBindings.Add(new CommandBinding(NavigationCommands.GoToPage, (sender, e) =>
            {
                // A null parameter fails this check, so nothing happens; a non-string parameter
                // makes the cast throw.
                if (Uri.IsWellFormedUriString((string)e.Parameter, UriKind.Absolute))
                    GoToUri(new Uri((string)e.Parameter));
            }));
        }

        private void Hyperlink_RequestNavigate(object sender, RequestNavigateEventArgs e)
        {
            GoToUri(e.Uri);
        }

        private bool IsSupportedScheme(string scheme)
        {
            // The comparisons ignore case, so "HTTPS" also matches.
            return string.Equals(scheme, Uri.UriSchemeHttp, StringComparison.OrdinalIgnoreCase) ||
                string.Equals(scheme, Uri.UriSchemeHttps, StringComparison.OrdinalIgnoreCase) ||
                string.Equals(scheme, Uri.UriSchemeMailto, StringComparison.OrdinalIgnoreCase);
        }

        private static string EscapeForCmd(string s)
        {
            var escaped = new StringBuilder();
            foreach (var c in s)
            {
                // Each character in this set gets a caret in front of it, e.g. "a&b" becomes
                // "a^&b".
                if ("^&|<>()%!\"".IndexOf(c) >= 0)
                    escaped.Append('^');
                escaped.Append(c);
            }
            return escaped.ToString();
        }
        
        private void GoToUri(Uri uri)
        {
            if (uri != null && uri.IsAbsoluteUri && IsSupportedScheme(uri.Scheme))
                try
                {
                    Process.Start(uri.AbsoluteUri);
                }
                catch (Exception e)
                {
                    var s = EscapeForCmd(uri.AbsoluteUri);
                    Logger.Instance.Error("Failed to Process.Start(" + s + "), attempting to use 'cmd /c': " + e.Message);
                    // This fallback is not wrapped in a try, so an exception here reaches the
                    // caller; CreateNoWindow with UseShellExecute false keeps the console window
                    // hidden.
                    Process.Start(new ProcessStartInfo("cmd", "/c start " + s) { CreateNoWindow = true, UseShellExecute = false });
                }
        }
    }
}
