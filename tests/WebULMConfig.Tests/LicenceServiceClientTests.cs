/*
 * Checks that the generated WebULMHostClient gets refusals for sign-in, password reset and licence
 * activation from a WebULMHostServer hosted in-process over basic HTTP. The server's types are
 * reached through the standin extern alias. xUnit builds a fresh host and client for each test
 * through the constructor and disposes both afterwards, so no state is shared between tests.
 */
extern alias standin;

using System;
using System.Net;
using System.Net.Sockets;
using System.ServiceModel;
using WebULMConfig.WebULMHost;
using Xunit;

namespace WebULMConfig.Tests
{
    /// <summary>The real WebULMHostClient against the refusing licence service stand-in.</summary>
    public class LicenceServiceClientTests : IDisposable
    {
        private readonly ServiceHost host;
        private readonly WebULMHostClient client;

        public LicenceServiceClientTests()
        {
            // Binding to port 0 makes the OS pick a free port. The listener is stopped straight
            // after reading it so the service host can bind that same port, though another process
            // could claim it in between.
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            var port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            var address = "http://localhost:" + port + "/WebULMHost.svc";
            host = standin::WebULMHostServer.Program.Start(new Uri(address));
            client = new WebULMHostClient(new BasicHttpBinding(), new EndpointAddress(address));
        }

        public void Dispose()
        {
            // Abort is used rather than Close because it does not throw when the channel is
            // faulted. The client is dropped before its host goes away.
            client.Abort();
            host.Close();
        }

        // Mono's WCF client fails the Begin/End (event-based) form of operations with out
        // parameters, so these go through the client's synchronous form of the same operations.
        [Fact]
        public void SignInAndPasswordResetComeBackRefusedWithTheirError()
        {
            WebULMHostLoginUserErrorEnum loginError;
            long userID;
            byte[] token;
            bool mustChange;
            WebULMHostResetUserPasswordErrorEnum resetError;

            // The login and reset errors come back through out parameters, so they are only
            // checked after each bool result says the call was refused.
            Assert.False(client.LoginUser(out loginError, out userID, out token, out mustChange, "user@localhost", "password"));
            Assert.Equal(WebULMHostLoginUserErrorEnum.UserDoesntExist, loginError);
            Assert.Null(token);
            Assert.False(client.ResetUserPassword(out resetError, "user@localhost"));
            Assert.Equal(WebULMHostResetUserPasswordErrorEnum.UserDoesntExist, resetError);
        }

        [Fact]
        public void LicenceActivationComesBackRefused()
        {
            WebULMHostActivateLicenseErrorEnum error;
            long licenseID;
            string fileName;
            byte[] contents;

            // The key, counts and byte arrays are arbitrary inputs. Only the refusal, its error
            // code and the missing file contents are asserted.
            var result = client.ActivateLicense(out error, out licenseID, out fileName, out contents, "AAAAA-BBBBB-CCCCC-DDDDD", 1, new byte[] { 1 }, new byte[] { 2 }, 1);

            Assert.False(result);
            Assert.Equal(WebULMHostActivateLicenseErrorEnum.InvalidSecurityToken, error);
            Assert.Null(contents);
        }
    }
}
