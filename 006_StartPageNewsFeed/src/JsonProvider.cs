using System;

namespace StartPageNewsFeed
{
    public class JsonProvider
    {
        private IHttpContentGetter contentGetter;
        private INetworkVerifier networkVerifier;

        public JsonProvider(IHttpContentGetter contentGetter, INetworkVerifier networkVerifier)
        {
            this.contentGetter = contentGetter;
            this.networkVerifier = networkVerifier;
        }

        /// <summary>
        /// Fetches JSON from the url, or returns the default JSON if the url is not accessible.
        /// </summary>
        public string FetchJsonOrDefault(string url, string defaultJson)
        {
            try
            {
                // The connectivity check runs first so no request is made while offline.
                return networkVerifier.IsUrlAvailable(url) ? contentGetter.GetStringContentFromUrl(url) : defaultJson;
            }
            catch (Exception e)
            {
                Logger.Instance.Error("Error fetching content from URL '" + url + "': " + e);
                return defaultJson;
            }
        }
    }
}
