using System;
using Newtonsoft.Json;

namespace StartPageNewsFeed
{
    public class NewtonsoftEvvotixFeedJsonDeserializer : IEvvotixFeedJsonDeserializer
    {
        /// <summary>
        /// Converts an EVVOTIX Feed in JSON format to an instance of the EvvotixFeed class using Newtonsoft JsonConvert.
        /// </summary>
        public EvvotixFeed Deserialize(string json)
        {
            // DeserializeObject returns null for input such as "null" or an empty string, and a feed
            // without sections for input such as "{}"; both are turned into an exception so failover
            // moves to the next candidate.
            var feed = JsonConvert.DeserializeObject<EvvotixFeed>(json);
            if (feed?.Sections == null)
                throw new ArgumentException("Could not deserialize the JSON into an EvvotixFeed object.");

            return feed;
        }
    }
}
