/*
 * Hosts the feed view and opens links from it in an external program. GoToPage commands that carry
 * an absolute URI string reach GoToUri, which acts only on http, https and mailto schemes. It
 * hands the URI to the shell and, if that throws, falls back to a hidden cmd start with escaped
 * text. Load and unload events forward to the view model's commands.
 */
using System;
using System.Linq;
using System.Text;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Interaction logic for EndpointConnectedEvvotixFeedControl.xaml
    /// </summary>
    public partial class EndpointConnectedEvvotixFeedControl : UserControl
    {
        public EndpointConnectedEvvotixFeedControl()
        {
            InitializeComponent();

            CommandBindings.Add(new CommandBinding(NavigationCommands.GoToPage,
              (o, e) => {
                  // The parameter is cast to string, so a non-string parameter throws; relative or
                  // malformed strings are silently ignored.
                  if (Uri.IsWellFormedUriString((string)e.Parameter, UriKind.Absolute))
                  {
                      GoToUri(new Uri((string)e.Parameter));
                  }
              }));
        }

        #region Navigation

        private bool IsSupportedScheme(string scheme)
        {
            return string.Equals(scheme, Uri.UriSchemeHttp, StringComparison.OrdinalIgnoreCase) ||
              string.Equals(scheme, Uri.UriSchemeHttps, StringComparison.OrdinalIgnoreCase) ||
              string.Equals(scheme, Uri.UriSchemeMailto, StringComparison.OrdinalIgnoreCase);
        }

        private static string EscapeForCmd(string value)
        {
            var builder = new StringBuilder();
            foreach (var c in value)
            {
                // Each cmd metacharacter gets a caret prefix so cmd treats it literally; for
                // example, a&b becomes a^&b.
                if ("^&|<>()%!\"".IndexOf(c) >= 0)
                {
                    builder.Append('^');
                }
                builder.Append(c);
            }
            return builder.ToString();
        }

        private void GoToUri(Uri uri)
        {
            if (IsSupportedScheme(uri.Scheme))
            {
                try
                {
                    // Opens the URI with its default handler; any scheme outside the three allowed
                    // ones has already been dropped by this point.
                    System.Diagnostics.Process.Start(uri.AbsoluteUri);
                }
                catch (Exception exception)
                {
                    var url = EscapeForCmd(uri.AbsoluteUri);
                    Logger.Instance.Error($"Failed to Process.Start({url}), attempting to use 'cmd /c': {exception.Message}");
                    // The escaped URL keeps characters such as & in query strings from splitting
                    // the start command.
                    System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo("cmd", $"/c start {url}")
                    { CreateNoWindow = true, UseShellExecute = false });
                }
            }
        }

        #endregion

        #region Control events

        /// <summary>
        /// DataContext must be an EndpointConnectedEvvotixFeedControlViewModel, or this cast
        /// throws.
        /// </summary>
        private void UserControl_Loaded(object sender, RoutedEventArgs e)
        {
            ((EndpointConnectedEvvotixFeedControlViewModel)DataContext).Loaded.Execute(null);
        }

        private void UserControl_Unloaded(object sender, RoutedEventArgs e)
        {
            ((EndpointConnectedEvvotixFeedControlViewModel)DataContext).Unloaded.Execute(null);
        }

        #endregion
    }
}
