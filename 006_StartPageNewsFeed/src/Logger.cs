namespace StartPageNewsFeed
{
    /// <summary>
    /// A simple Logger that dispatches log w/ loglevel to registered loggers.
    /// Useful when doing stuff inside DLLs where the host might have a logger.
    /// </summary>
    public static class Logger
    {
        /// <summary>
        /// Adds a host logger to the shared composite used by Instance.
        /// </summary>
        public static void RegisterLogger(ILogger logger)
        {
            Instance.InnerLogger.AddLogger(logger);
        }

        public static void UnregisterLogger(ILogger logger)
        {
            Instance.InnerLogger.RemoveLogger(logger);
        }

        /// <summary>
        /// Shared logger that fans messages out to every registered ILogger; the setter allows
        /// replacing it, which detaches earlier registrations.
        /// </summary>
        public static LogLevelBasedLogger<CompositeLogger> Instance { get; set; } = new LogLevelBasedLogger<CompositeLogger>(new CompositeLogger());
    }
}
