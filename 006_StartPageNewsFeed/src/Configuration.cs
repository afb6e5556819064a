namespace StartPageNewsFeed
{
    /// <summary>
    /// What the host program tells the feed about itself and the user's settings.
    /// </summary>
    public class Configuration
    {
        public VersionData VersionData { get; set; }

        /// <summary>
        /// The user's "Dynamic Content" setting; online content is fetched only when it is on.
        /// </summary>
        public bool EnableDynamicContent { get; set; }
    }

    /// <summary>
    /// Fills the feed address: API version, product name, product version and serial number.
    /// </summary>
    public class VersionData
    {
        public string ApiVersion { get; set; }
        public string ProductName { get; set; }
        public string ProductVersion { get; set; }
        public string SerialNumber { get; set; }
    }
}
