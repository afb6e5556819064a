using System;
using System.Linq;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Deserializes a string into an EvvotixFeed object. Provides failover of the deserialization attempt,
    /// permitting the use of a default EVVOTIX Feed if the living one is unavailable.
    /// </summary>
    public class FailoverEvvotixFeedDeserializer
    {
        private IEvvotixFeedJsonDeserializer inner;
        private Failover failover;

        public FailoverEvvotixFeedDeserializer(IEvvotixFeedJsonDeserializer inner)
        {
            this.inner = inner;
            failover = new Failover(ex => 
                { 
                    Logger.Instance.Error("Deserialization failed: " + ex);
                });
        }

        /// <summary>
        /// Tries each candidate in order and returns the first feed that deserializes. Union drops
        /// duplicate strings, so identical candidates are tried once. Throws when every candidate
        /// fails.
        /// </summary>
        public EvvotixFeed DeserializeFirstSuccessful(string jsonCandidate, params string[] additionalCandidates)
        {
            EvvotixFeed feed = null;
            var deserialzationCandidates =
                new[] { jsonCandidate }
                    .Union(additionalCandidates)
                    .Select(s => new Action(() => feed = inner.Deserialize(s)));

            // Each action overwrites feed, so a null check afterwards tells whether any attempt
            // succeeded.
            failover.Execute(deserialzationCandidates);

            if (feed == null) throw new Exception("Could not deserialize any of the JSON candidates");

            return feed;
        }
    }
}
