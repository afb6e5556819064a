/*
 * Tests the start-page news feed: JsonProvider fetching over HTTP with a fallback string, the
 * failover deserializer and Failover runner, the static Logger's fan-out and level filter, and the
 * view model choosing between served and embedded feed JSON. Each test instance registers a
 * CallbackLogger in its constructor and removes it in Dispose, so log collects only that test's
 * messages. Serve starts a one-shot HttpListener on a free loopback port, and tests await its task
 * before the next step.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Text;
using System.Threading.Tasks;
using StartPageNewsFeed;
using Xunit;

namespace StartPageNewsFeed.Tests
{
    // One class: the tests share the static Logger, so they must not run in parallel.
    public class StartPageNewsFeedTests : IDisposable
    {
        /// <summary>
        /// Only the online feed has a section_url, so a null LinkUrl in the view-model tests shows
        /// that the embedded feed was used.
        /// </summary>
        private const string Embedded = "{\"sections\":[{\"title\":\"Embedded\",\"article\":[]}]}";
        private const string Online = "{\"sections\":[{\"title\":\"Online\",\"section_url\":\"http://localhost/online\",\"article\":[]}]}";

        private readonly List<string> log = new List<string>();
        private readonly ILogger logger;

        public StartPageNewsFeedTests()
        {
            // The lock guards log because the callback may run on whatever thread logs, including
            // during the asynchronous refreshes.
            logger = new CallbackLogger(m => { lock (log) log.Add(m); });
            Logger.RegisterLogger(logger);
        }

        public void Dispose()
        {
            Logger.UnregisterLogger(logger);
        }

        private class FixedVerifier : INetworkVerifier
        {
            /// <summary>
            /// IsUrlAvailable ignores the URL and returns Available, which a test can change
            /// between calls.
            /// </summary>
            public bool Available;
            public bool IsUrlAvailable(string url) { return Available; }
        }

        // Serves one request on a free localhost port with the given status and body.
        private static string Serve(int status, string body, out Task served)
        {
            // Port 0 lets the system pick a free port, which is read back from LocalEndpoint. The
            // probe is then stopped so that HttpListener can bind that port.
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            var url = "http://localhost:" + port + "/feed/";
            var listener = new HttpListener();
            listener.Prefixes.Add(url);
            listener.Start();
            served = Task.Run(() =>
            {
                // GetContext blocks for exactly one request. After answering it, the listener
                // stops, so a second request to this URL gets no reply.
                var context = listener.GetContext();
                var bytes = Encoding.UTF8.GetBytes(body);
                context.Response.StatusCode = status;
                context.Response.OutputStream.Write(bytes, 0, bytes.Length);
                context.Response.Close();
                listener.Stop();
            });
            return url;
        }

        [Fact]
        public async Task JsonProviderFetchesThroughHttpAndFallsBackOnHttpError()
        {
            var verifier = new FixedVerifier { Available = true };
            var provider = new JsonProvider(new HttpClientHttpContentGetter(), verifier);

            var url = Serve(200, Online, out var served);
            Assert.Equal(Online, provider.FetchJsonOrDefault(url, Embedded));
            await served;

            url = Serve(500, "oops", out served);
            // With status 500 the fallback text is returned, and an Error line naming the URL is
            // logged.
            Assert.Equal(Embedded, provider.FetchJsonOrDefault(url, Embedded));
            Assert.Contains(log, m => m.StartsWith("Error: Error fetching content from URL '" + url));
            await served;

            // Offline: no request is made at all, so nothing needs to listen.
            verifier.Available = false;
            // When the verifier reports offline, the fallback is returned without any request, so
            // port 1 with nothing listening raises no error.
            Assert.Equal(Embedded, provider.FetchJsonOrDefault("http://localhost:1/none", Embedded));
        }

        [Theory]
        [InlineData("")]
        [InlineData("null")]
        [InlineData("{\"sections\": [")]
        public void FailoverDeserializerFallsBackToNextCandidateAndLogs(string bad)
        {
            // Each bad input (empty text, the literal null, truncated JSON) must fail as the first
            // candidate. The embedded text is then used and exactly one Deserialization failed
            // error is logged, while a valid first candidate logs nothing.
            var deserializer = new FailoverEvvotixFeedDeserializer(new NewtonsoftEvvotixFeedJsonDeserializer());

            Assert.Equal("Online", deserializer.DeserializeFirstSuccessful(Online, Embedded).Sections.Single().Title);
            Assert.Empty(log);

            Assert.Equal("Embedded", deserializer.DeserializeFirstSuccessful(bad, Embedded).Sections.Single().Title);
            Assert.Single(log, m => m.StartsWith("Error: Deserialization failed"));

            // When "[]" is the last candidate as well, the test expects an exception to escape;
            // ThrowsAny accepts any exception type.
            Assert.ThrowsAny<Exception>(() => deserializer.DeserializeFirstSuccessful(bad, "[]"));
        }

        [Fact]
        public void FailoverStopsAtFirstSuccessAndReportsEachFailure()
        {
            var failures = new List<Exception>();
            var ran = new List<int>();
            var failover = new Failover(failures.Add);

            // The first action throws, the second succeeds and the third never runs. Only the
            // first failure reaches the callback.
            failover.Execute(new Action[]
            {
                () => { ran.Add(1); throw new InvalidOperationException("first"); },
                () => ran.Add(2),
                () => ran.Add(3),
            });
            Assert.Equal(new[] { 1, 2 }, ran);
            Assert.Equal("first", failures.Single().Message);

            // When every action throws, Execute still returns normally and hands each exception to
            // the callback in order.
            failover.Execute(new Action[] { () => throw new Exception("a"), () => throw new Exception("b") });
            Assert.Equal(new[] { "first", "a", "b" }, failures.Select(e => e.Message));
        }

        [Fact]
        public void LoggersFilterByLevelAndFanOutToRegisteredLoggers()
        {
            var other = new List<string>();
            var otherLogger = new CallbackLogger(other.Add);
            // The other logger is registered only around Info("one"), so it receives that message
            // alone, while this instance's logger receives both. Each line is prefixed with its
            // level.
            Logger.RegisterLogger(otherLogger);
            Logger.Instance.Info("one");
            Logger.UnregisterLogger(otherLogger);
            Logger.Instance.Error("two");
            Assert.Equal(new[] { "Info: one" }, other);
            Assert.Equal(new[] { "Info: one", "Error: two" }, log);

            var level = Logger.Instance.LogLevel;
            try
            {
                Logger.Instance.LogLevel = LogLevel.Error;
                Logger.Instance.Info("dropped");
                Logger.Instance.Error("kept");
            }
            finally
            {
                Logger.Instance.LogLevel = level;
            }
            Assert.Equal(new[] { "Info: one", "Error: two", "Error: kept" }, log);
        }

        [Fact]
        public async Task FeedViewModelShowsEmbeddedFeedWithMessageWhenOnlineContentIsOffOrUnreachable()
        {
            var viewModel = new EndpointConnectedEvvotixFeedControlViewModel(new Configuration());
            // ExecuteAndRefresh runs the settings action and then refreshes. With online content
            // off, the embedded feed and the disabled message are shown.
            await viewModel.ExecuteAndRefresh(() =>
            {
                viewModel.EmbeddedStartPageJson = Embedded;
                viewModel.IsOnlineContentEnabled = false;
                viewModel.DisabledOnlineContentMessage = "disabled";
                viewModel.EmbeddedContentMessage = "unreachable";
                viewModel.PrivacyPolicyText = "policy";
            });
            Assert.Equal("disabled", viewModel.ContentMessage);
            Assert.Equal("policy", viewModel.FeedViewModel.PrivacyPolicy.Text);
            Assert.Null(viewModel.FeedViewModel.Sections.Single().LinkUrl);

            // Here no connection check passes (no wininet), so the embedded feed stays and why is logged.
            await viewModel.ExecuteAndRefresh(() =>
            {
                viewModel.IsOnlineContentEnabled = true;
                viewModel.EndpointUrl = "http://localhost:1/feed";
            });
            Assert.Equal("unreachable", viewModel.ContentMessage);
            Assert.Null(viewModel.FeedViewModel.Sections.Single().LinkUrl);
            Assert.Contains(log, m => m.Contains("Network is not available") || m.Contains("Availability check of url"));
        }

        [Fact]
        public async Task FeedViewModelShowsServedFeedOrEmbeddedFeedWithMessageWhenServedFeedIsUnreadable()
        {
            var viewModel = new EndpointConnectedEvvotixFeedControlViewModel(new Configuration());
            // The connection check of the view model's provider needs wininet; here it is passed.
            typeof(EndpointConnectedEvvotixFeedControlViewModel).GetField("jsonProvider", BindingFlags.NonPublic | BindingFlags.Instance)
                .SetValue(viewModel, new JsonProvider(new HttpClientHttpContentGetter(), new FixedVerifier { Available = true }));

            // Three bodies are served: the online feed, truncated JSON, and an object with no
            // sections. Only the first may replace the embedded feed.
            foreach (var served in new[] { Online, "{\"sections\": [", "{}" })
            {
                var url = Serve(200, served, out var done);
                await viewModel.ExecuteAndRefresh(() =>
                {
                    viewModel.EmbeddedStartPageJson = Embedded;
                    viewModel.IsOnlineContentEnabled = true;
                    viewModel.EmbeddedContentMessage = "unreadable";
                    viewModel.EndpointUrl = url;
                });
                // Awaiting done after the refresh makes sure the one-shot listener has answered
                // and stopped before the next iteration serves again.
                await done;
                var online = served == Online;
                // A served feed clears ContentMessage and brings its section_url. An unreadable
                // body keeps the embedded feed and shows the message.
                Assert.Equal(online ? null : "unreadable", viewModel.ContentMessage);
                Assert.Equal(online ? "http://localhost/online" : null, viewModel.FeedViewModel.Sections.Single().LinkUrl);
            }
        }

        [Fact]
        public void FeedViewModelLogTextGetsLogMessagesAtTheChosenLevelWhileLoaded()
        {
            var viewModel = new EndpointConnectedEvvotixFeedControlViewModel(new Configuration());
            var level = Logger.Instance.LogLevel;
            // Loaded starts copying log lines into LogText and Unloaded stops it, so "after
            // unload" never reaches LogText. Each copied line ends with Environment.NewLine.
            viewModel.Loaded.Execute(null);
            try
            {
                Logger.Instance.Info("one");
                viewModel.LogLevel = LogLevel.Error;
                // Setting the view model's LogLevel sets the static Logger's level, so
                // Info("dropped") is filtered out.
                Assert.Equal(LogLevel.Error, Logger.Instance.LogLevel);
                Logger.Instance.Info("dropped");
                Logger.Instance.Error("two");
            }
            finally
            {
                viewModel.Unloaded.Execute(null);
                Logger.Instance.LogLevel = level;
            }
            Logger.Instance.Error("after unload");
            Assert.Equal("Info: one" + Environment.NewLine + "Error: two" + Environment.NewLine, viewModel.LogText);
        }
    }
}
