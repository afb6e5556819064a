namespace StartPageNewsFeed
{
    /// <summary>
    /// Passes to the inner logger only the messages whose level is at or above LogLevel:
    /// with LogLevel.Error, Info messages are dropped.
    /// </summary>
    public class LogLevelBasedLogger<T> : ILogger where T : ILogger
    {
        public LogLevelBasedLogger(T innerLogger)
        {
            InnerLogger = innerLogger;
        }

        public T InnerLogger { get; private set; }

        public LogLevel LogLevel { get; set; } = LogLevel.Info;

        public void Info(string message)
        {
            if (LogLevel >= LogLevel.Info) InnerLogger.Info(message);
        }

        public void Error(string message)
        {
            InnerLogger.Error(message);
        }
    }
}
