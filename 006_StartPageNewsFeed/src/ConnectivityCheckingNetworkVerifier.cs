/*
 * Decides whether the feed can be fetched by checking two machine-wide conditions in order:
 * whether any network interface is reported up, then the WinINet connected state. The url argument
 * appears only in the error log, and no request is sent to it. Each failed condition logs an Info
 * message, and any exception yields false.
 */
using System;
using System.Net.NetworkInformation;
using System.Runtime.InteropServices;

namespace StartPageNewsFeed
{
    public class ConnectivityCheckingNetworkVerifier : INetworkVerifier
    {
        [DllImport("wininet.dll")]
        private static extern bool InternetGetConnectedState(out int Description, int ReservedValue);

        private bool IsConnected()
        {
            int i;
            // The connection-description flags written to i are discarded; only the boolean result
            // is used.
            return InternetGetConnectedState(out i, 0);
        }

        private bool IsNetworkAvailable()
        {
            if (NetworkInterface.GetIsNetworkAvailable()) return true;
            Logger.Instance.Info("Network is not available");
            return false;
        }

        private bool IsConnectedToInternet()
        {
            if (IsConnected()) return true;
            Logger.Instance.Info("Not connected to the internet");
            return false;
        }

        public bool IsUrlAvailable(string url)
        {
            try
            {
                // The && short-circuits, so WinINet is not queried when no interface is up.
                return IsNetworkAvailable() && IsConnectedToInternet();
            }
            catch (Exception e)
            {
                Logger.Instance.Error("Availability check of url '" + url + "' failed: " + e);
                return false;
            }
        }
    }
}
