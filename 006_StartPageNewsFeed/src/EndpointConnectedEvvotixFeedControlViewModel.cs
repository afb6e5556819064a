using System;
using System.ComponentModel;
using System.Threading;
using System.Threading.Tasks;
using System.Windows.Input;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Joins the feed logic for EndpointConnectedEvvotixFeedControl: fetches the online JSON when
    /// online content is enabled, deserializes it with failover to the embedded feed, and exposes
    /// the feed view model and the message that tells where the content came from. While the
    /// control is loaded the feed is refreshed every AutoRefreshInSeconds, and the feed's log
    /// messages are added to LogText.
    /// </summary>
    public class EndpointConnectedEvvotixFeedControlViewModel : INotifyPropertyChanged
    {
        private readonly JsonProvider jsonProvider = new JsonProvider(new HttpClientHttpContentGetter(), new ConnectivityCheckingNetworkVerifier());
        private readonly FailoverEvvotixFeedDeserializer deserializer = new FailoverEvvotixFeedDeserializer(new NewtonsoftEvvotixFeedJsonDeserializer());
        private Timer refreshTimer;
        private EvvotixFeedViewModel feedViewModel;
        private string contentMessage;
        private string logText;
        private readonly ILogger logPaneLogger;

        public EndpointConnectedEvvotixFeedControlViewModel(Configuration configuration)
        {
            logPaneLogger = new CallbackLogger(message => LogText += message + Environment.NewLine);
            Loaded = new Command(() => { Logger.RegisterLogger(logPaneLogger); StartAutoRefresh(); });
            Unloaded = new Command(() => { StopAutoRefresh(); Logger.UnregisterLogger(logPaneLogger); });
        }

        public event PropertyChangedEventHandler PropertyChanged;

        public int AutoRefreshInSeconds { get; set; }
        public string CachedContentMessage { get; set; }
        public string DisabledOnlineContentMessage { get; set; }
        public string EmbeddedContentMessage { get; set; }
        public string EmbeddedStartPageJson { get; set; }
        public string EndpointUrl { get; set; }
        public bool IsDevToolAllowed { get; set; }
        public bool IsOnlineContentEnabled { get; set; }
        public string PrivacyPolicyText { get; set; }
        public string PrivacyPolicyUrl { get; set; }
        public string PrivacyPolicyHasChangedMarkdownText { get; set; }

        public ICommand Loaded { get; private set; }
        public ICommand Unloaded { get; private set; }

        /// <summary>
        /// The feed shown by the inner EvvotixFeedControl; null until a refresh has finished.
        /// </summary>
        public EvvotixFeedViewModel FeedViewModel
        {
            get { return feedViewModel; }
            private set { feedViewModel = value; OnPropertyChanged(nameof(FeedViewModel)); }
        }

        /// <summary>
        /// Null while online content is shown; otherwise says why the embedded feed is shown.
        /// </summary>
        public string ContentMessage
        {
            get { return contentMessage; }
            private set { contentMessage = value; OnPropertyChanged(nameof(ContentMessage)); }
        }

        /// <summary>
        /// The log messages received while the control is loaded, one a line, for the log pane.
        /// </summary>
        public string LogText
        {
            get { return logText; }
            private set { logText = value; OnPropertyChanged(nameof(LogText)); }
        }

        public Array LogLevels { get; } = Enum.GetValues(typeof(LogLevel));

        /// <summary>
        /// The level of the shared logger, chosen in the log pane.
        /// </summary>
        public LogLevel LogLevel
        {
            get { return Logger.Instance.LogLevel; }
            set { Logger.Instance.LogLevel = value; }
        }

        /// <summary>
        /// Applies the settings in the action, then refreshes the feed in the background.
        /// </summary>
        public Task ExecuteAndRefresh(Action action)
        {
            action();
            return Task.Run(() => Refresh());
        }

        private void Refresh()
        {
            var json = EmbeddedStartPageJson;
            string message = null;
            if (!IsOnlineContentEnabled)
            {
                Logger.Instance.Info("Online content is disabled, showing the embedded feed");
                message = DisabledOnlineContentMessage;
            }
            else
            {
                json = jsonProvider.FetchJsonOrDefault(EndpointUrl, EmbeddedStartPageJson);
                if (ReferenceEquals(json, EmbeddedStartPageJson)) message = EmbeddedContentMessage;
            }
            try
            {
                EvvotixFeed feed;
                try
                {
                    feed = deserializer.DeserializeFirstSuccessful(json);
                }
                catch (Exception) when (!ReferenceEquals(json, EmbeddedStartPageJson))
                {
                    // The served feed is unreadable: the embedded feed is shown, and the user told so.
                    feed = deserializer.DeserializeFirstSuccessful(EmbeddedStartPageJson);
                    message = EmbeddedContentMessage;
                }
                FeedViewModel = new EvvotixFeedViewModel(feed, PrivacyPolicyText, PrivacyPolicyUrl);
            }
            catch (Exception e)
            {
                Logger.Instance.Error("No feed could be shown: " + e.Message);
            }
            ContentMessage = message;
        }

        private void StartAutoRefresh()
        {
            StopAutoRefresh();
            var period = TimeSpan.FromSeconds(AutoRefreshInSeconds);
            if (period > TimeSpan.Zero)
                refreshTimer = new Timer(_ => Refresh(), null, period, period);
        }

        private void StopAutoRefresh()
        {
            refreshTimer?.Dispose();
            refreshTimer = null;
        }

        private void OnPropertyChanged(string propertyName)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
        }

        private class Command : ICommand
        {
            private readonly Action execute;

            public Command(Action execute)
            {
                this.execute = execute;
            }

            public event EventHandler CanExecuteChanged { add { } remove { } }

            public bool CanExecute(object parameter)
            {
                return true;
            }

            public void Execute(object parameter)
            {
                execute();
            }
        }
    }
}
