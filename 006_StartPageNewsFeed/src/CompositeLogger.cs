/*
 * Fans each message out to a list that registration changes under a lock, while sending works on a
 * copy taken under that lock.
 */
using System.Collections.Generic;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Sends every message to each registered logger, in the order they were added.
    /// </summary>
    public class CompositeLogger : ILogger
    {
        private readonly List<ILogger> loggers = new List<ILogger>();

        public void AddLogger(ILogger logger)
        {
            lock (loggers) loggers.Add(logger);
        }

        public void RemoveLogger(ILogger logger)
        {
            // List.Remove drops only the first match, so a logger added twice still receives
            // messages once.
            lock (loggers) loggers.Remove(logger);
        }

        public void Info(string message)
        {
            foreach (var logger in Snapshot()) logger.Info(message);
        }

        public void Error(string message)
        {
            foreach (var logger in Snapshot()) logger.Error(message);
        }

        private ILogger[] Snapshot()
        {
            lock (loggers) return loggers.ToArray();
        }
    }
}
