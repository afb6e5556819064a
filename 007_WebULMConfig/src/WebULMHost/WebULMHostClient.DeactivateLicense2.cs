/*
 * Client-side calls for the license deactivation operations of the WebULMHost service.
 * DeactivateLicense2 calls the channel directly and blocks, while Begin/End split the same call
 * into two halves. The event-based DeactivateLicense2Async passes its arguments as an object array
 * to ClientBase.InvokeAsync. InvokeAsync then runs OnBeginDeactivateLicense2 to unpack them and
 * start the call, and OnEndDeactivateLicense2 to collect the out values and result into an array.
 * OnDeactivateLicense2Completed hands that array to the DeactivateLicense2Completed event.
 */
namespace WebULMConfig.WebULMHost {
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        
        /// <summary>
        /// Takes one encrypted host ID and a userState that comes back with the completion, so
        /// callers can tell overlapping calls apart. The three delegates are created on first use
        /// and cached in fields for later calls.
        /// </summary>
        public void DeactivateLicenseAsync(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, object userState) {
            if ((this.onBeginDeactivateLicenseDelegate == null)) {
                this.onBeginDeactivateLicenseDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginDeactivateLicense);
            }
            if ((this.onEndDeactivateLicenseDelegate == null)) {
                this.onEndDeactivateLicenseDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndDeactivateLicense);
            }
            if ((this.onDeactivateLicenseCompletedDelegate == null)) {
                this.onDeactivateLicenseCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDeactivateLicenseCompleted);
            }
            base.InvokeAsync(this.onBeginDeactivateLicenseDelegate, new object[] {
                        clientKey,
                        userID,
                        userSecurityToken,
                        hostIDEncrypted}, this.onEndDeactivateLicenseDelegate, this.onDeactivateLicenseCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocks until the service replies; error and retDeActivatedLicenseOffsets are filled from
        /// the reply along with the bool result.
        /// </summary>
        public bool DeactivateLicense2(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out int[] retDeActivatedLicenseOffsets, string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted) {
            return base.Channel.DeactivateLicense2(out error, out retDeActivatedLicenseOffsets, clientKey, userID, userSecurityToken, licensesEncrypted);
        }
        
        /// <summary>
        /// EditorBrowsable Advanced hides this Begin/End pair from normal IntelliSense listings.
        /// The IAsyncResult returned here must be passed to EndDeactivateLicense2 to get the
        /// results.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginDeactivateLicense2(string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDeactivateLicense2(clientKey, userID, userSecurityToken, licensesEncrypted, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndDeactivateLicense2(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out int[] retDeActivatedLicenseOffsets, System.IAsyncResult result) {
            return base.Channel.EndDeactivateLicense2(out error, out retDeActivatedLicenseOffsets, result);
        }
        
        /// <summary>
        /// Reads inValues by position, so indexes 0 to 3 must match the array order built in
        /// DeactivateLicense2Async; a wrong type at any index throws InvalidCastException.
        /// </summary>
        private System.IAsyncResult OnBeginDeactivateLicense2(object[] inValues, System.AsyncCallback callback, object asyncState) {
            string clientKey = ((string)(inValues[0]));
            long userID = ((long)(inValues[1]));
            byte[] userSecurityToken = ((byte[])(inValues[2]));
            byte[][] licensesEncrypted = ((byte[][])(inValues[3]));
            return this.BeginDeactivateLicense2(clientKey, userID, userSecurityToken, licensesEncrypted, callback, asyncState);
        }
        
        /// <summary>
        /// Out parameters can't cross the InvokeAsync callback, so they are boxed into an array.
        /// Code reading the results finds error at index 0, offsets at 1 and the bool result at 2.
        /// </summary>
        private object[] OnEndDeactivateLicense2(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error;
            int[] retDeActivatedLicenseOffsets;
            bool retVal = this.EndDeactivateLicense2(out error, out retDeActivatedLicenseOffsets, result);
            return new object[] {
                    error,
                    retDeActivatedLicenseOffsets,
                    retVal};
        }
        
        /// <summary>
        /// When no handler is subscribed, the results are dropped. The state comes from
        /// InvokeAsync; its Error is set instead of Results when the call failed.
        /// </summary>
        private void OnDeactivateLicense2Completed(object state) {
            if ((this.DeactivateLicense2Completed != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.DeactivateLicense2Completed(this, new WebULMConfig.WebULMHost.DeactivateLicense2CompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Same as the overload below with a null userState.
        /// </summary>
        public void DeactivateLicense2Async(string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted) {
            this.DeactivateLicense2Async(clientKey, userID, userSecurityToken, licensesEncrypted, null);
        }
        
        public void DeactivateLicense2Async(string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted, object userState) {
            if ((this.onBeginDeactivateLicense2Delegate == null)) {
                this.onBeginDeactivateLicense2Delegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginDeactivateLicense2);
            }
            if ((this.onEndDeactivateLicense2Delegate == null)) {
                this.onEndDeactivateLicense2Delegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndDeactivateLicense2);
            }
            if ((this.onDeactivateLicense2CompletedDelegate == null)) {
                this.onDeactivateLicense2CompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDeactivateLicense2Completed);
            }
            // Argument order here fixes the indexes OnBeginDeactivateLicense2 reads.
            base.InvokeAsync(this.onBeginDeactivateLicense2Delegate, new object[] {
                        clientKey,
                        userID,
                        userSecurityToken,
                        licensesEncrypted}, this.onEndDeactivateLicense2Delegate, this.onDeactivateLicense2CompletedDelegate, userState);
        }
    }
}
