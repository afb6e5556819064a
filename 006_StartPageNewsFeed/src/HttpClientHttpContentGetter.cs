/*
 * Downloads a URL's body as a string using a new HttpClient on each call, with gzip and deflate
 * responses decompressed automatically.
 */
using System.Net;
using System.Net.Http;

namespace StartPageNewsFeed
{
    public class HttpClientHttpContentGetter : IHttpContentGetter
    {
        /// <summary>
        /// Gets string content from the url.
        /// </summary>
        public string GetStringContentFromUrl(string url)
        {
            var handler = new HttpClientHandler() { AutomaticDecompression = DecompressionMethods.GZip | DecompressionMethods.Deflate };
            using (var httpClient = new HttpClient(handler))
            {
                // Result blocks the calling thread until the download ends, and failures surface
                // wrapped in an AggregateException.
                return httpClient.GetStringAsync(url).Result;
            }
        }
    }
}
