namespace StartPageNewsFeed
{
    public interface INetworkVerifier
    {
        /// <summary>
        /// Checks if the URL can be accessed.
        /// </summary>
        bool IsUrlAvailable(string url);
    }
}
