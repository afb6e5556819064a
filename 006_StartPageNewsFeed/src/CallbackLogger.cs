using System;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Hands each message, prefixed with its level, to a callback such as a host's logger.
    /// </summary>
    public class CallbackLogger : ILogger
    {
        private Action<string> callback;

        public CallbackLogger(Action<string> callback)
        {
            this.callback = callback;
        }

        public void Info(string message)
        {
            callback(LogLevel.Info + ": " + message);
        }

        public void Error(string message)
        {
            callback(LogLevel.Error + ": " + message);
        }
    }
}
