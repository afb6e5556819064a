// Starts the refusing stand-in for the WebULM licence web service (see RefusingLicenceService.cs).
// Usage: mono WebULMHostServer.exe [address]; the address defaults to the WebULMHostAddress
// setting of 007_WebULMConfig (App.config), http://localhost:8731/WebULMHost.svc.
using System;
using System.ServiceModel;
using System.Threading;

namespace WebULMHostServer
{
    public static class Program
    {
        public const string DefaultAddress = "http://localhost:8731/WebULMHost.svc";

        /// <summary>Opens the stand-in at the given address; the caller closes the host.</summary>
        public static ServiceHost Start(Uri address)
        {
            var host = new ServiceHost(typeof(RefusingLicenceService), address);
            host.AddServiceEndpoint(typeof(ILicenceService), new BasicHttpBinding(), address);
            host.Open();
            return host;
        }

        public static void Main(string[] args)
        {
            var address = new Uri(args.Length > 0 ? args[0] : DefaultAddress);
            var host = Start(address);
            Console.WriteLine("Licence service stand-in (refuses every request) at " + address + ". Ctrl+C stops it.");
            var stop = new ManualResetEvent(false);
            Console.CancelKeyPress += (s, e) => { e.Cancel = true; stop.Set(); };
            stop.WaitOne();
            host.Close();
        }
    }
}
