namespace StartPageNewsFeed
{
    /// <summary>
    /// Severity levels for messages dispatched through the shared logger.
    /// </summary>
    public enum LogLevel
    {
        Error, Info
    }

    /// <summary>
    /// A simple interface for dispatching messages.
    /// </summary>
    public interface ILogger
    {
        void Info(string message);
        void Error(string message);
    }
}
