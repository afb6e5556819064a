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
    /// control is loaded the feed is refreshed every AutoRefreshInSeconds.
    /// </summary>
    public class EndpointConnectedEvvotixFeedControlViewModel : INotifyPropertyChanged
    {
        private readonly JsonProvider jsonProvider = new JsonProvider(new HttpClientHttpContentGetter(), new ConnectivityCheckingNetworkVerifier());
        private readonly FailoverEvvotixFeedDeserializer deserializer = new FailoverEvvotixFeedDeserializer(new NewtonsoftEvvotixFeedJsonDeserializer());
        private Timer refreshTimer;
        private EvvotixFeedViewModel feedViewModel;
        private string contentMessage;

        public EndpointConnectedEvvotixFeedControlViewModel(Configuration configuration)
        {
            Loaded = new Command(StartAutoRefresh);
            Unloaded = new Command(StopAutoRefresh);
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
                var feed = deserializer.DeserializeFirstSuccessful(json, EmbeddedStartPageJson);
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
