/*
 * Forwards StartPageNewsFeed log output to the caller's ILogger while the page exists: the
 * constructor registers a callback wrapper and Page_Unloaded unregisters it.
 */
using System.Windows;
using System.Windows.Controls;

namespace NewsPageWpfControl
{
    /// <summary>
    /// Interaction logic for Page2.xaml
    /// </summary>
    public partial class Page2 : Page
    {
        public interface ILogger
        {
            void Log(string message);
        }
        /// <summary>
        /// Kept so the same wrapper instance can be passed to UnregisterLogger.
        /// </summary>
        private StartPageNewsFeed.ILogger startPageLogger;

        public Page2(ILogger logger)
        {
            startPageLogger = new StartPageNewsFeed.CallbackLogger((msg) => { logger.Log(msg); });
            StartPageNewsFeed.Logger.RegisterLogger(startPageLogger);
            InitializeComponent();
        }
        
        private void Page_Unloaded(object sender, RoutedEventArgs e)
        {
            StartPageNewsFeed.Logger.UnregisterLogger(startPageLogger);
        }
    }
}
