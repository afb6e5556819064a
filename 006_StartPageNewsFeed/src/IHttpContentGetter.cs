namespace StartPageNewsFeed
{
    public interface IHttpContentGetter
    {
        /// <summary>
        /// Gets string content from the url.
        /// </summary>
        string GetStringContentFromUrl(string url);
    }
}
