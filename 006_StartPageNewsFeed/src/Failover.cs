using System;
using System.Collections.Generic;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Runs actions in order until one completes without throwing. Each failure is handed to the
    /// failure callback; when every action fails, Execute returns without throwing.
    /// </summary>
    public class Failover
    {
        private Action<Exception> onFailure;

        public Failover(Action<Exception> onFailure)
        {
            this.onFailure = onFailure;
        }

        public void Execute(IEnumerable<Action> actions)
        {
            foreach (var action in actions)
            {
                try
                {
                    action();
                    return;
                }
                catch (Exception e)
                {
                    onFailure(e);
                }
            }
        }
    }
}
