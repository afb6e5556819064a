/*
 * Wraps the remote license-management service operations for emailing active license files,
 * looking up orders by key or ID, and querying user records, offering each as a blocking call, a
 * Begin/End pair, and an event-based Async call. Blocking calls and Begin/End pairs forward
 * straight to the channel that ClientBase opens. The event-based path runs through
 * ClientBase.InvokeAsync: the public ...Async method packs its arguments into an object array, an
 * OnBegin helper unpacks them by position and calls Begin, an OnEnd helper calls End and packs the
 * out values and return value into a result array, and an On...Completed helper raises the
 * matching public event. Each operation's three helper delegates are stored in instance fields
 * that are filled on first use and reused afterwards.
 */
#pragma warning disable 1591

namespace WebULMConfig.WebULMHost {
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        /// <summary>
        /// Starts the download operation through the event-based pattern and returns at once. The
        /// argument array holds userID, userSecurityToken and activeLicenseID in that order, which
        /// is the order the begin delegate receives as inValues. The userState object is carried
        /// through unchanged so the completed handler can tell this call apart from others.
        /// </summary>
        public void DownloadActiveLicenseFileAsync(long userID, byte[] userSecurityToken, long activeLicenseID, object userState) {
            // Each of the three delegates is created only while its field is still null, so every
            // later call reuses the same instances instead of allocating new ones.
            if ((this.onBeginDownloadActiveLicenseFileDelegate == null)) {
                this.onBeginDownloadActiveLicenseFileDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginDownloadActiveLicenseFile);
            }
            if ((this.onEndDownloadActiveLicenseFileDelegate == null)) {
                this.onEndDownloadActiveLicenseFileDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndDownloadActiveLicenseFile);
            }
            if ((this.onDownloadActiveLicenseFileCompletedDelegate == null)) {
                this.onDownloadActiveLicenseFileCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDownloadActiveLicenseFileCompleted);
            }
            // InvokeAsync calls the begin delegate with this array, calls the end delegate once
            // the operation finishes, and then posts the completed callback through the
            // synchronization context captured at this call. In a UI application the completed
            // event therefore runs on the thread that started the call.
            base.InvokeAsync(this.onBeginDownloadActiveLicenseFileDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        activeLicenseID}, this.onEndDownloadActiveLicenseFileDelegate, this.onDownloadActiveLicenseFileCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocks until the service replies. The bool result and the error value both come straight
        /// from the channel. Neither address array is checked or copied here, so null or empty
        /// recipient lists are sent to the service exactly as given.
        /// </summary>
        public bool EmailActiveLicenseFile(out WebULMHostEmailActiveLicenseFileErrorEnum error, long userID, byte[] userSecurityToken, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses) {
            return base.Channel.EmailActiveLicenseFile(out error, userID, userSecurityToken, activeLicenseID, toEmailAddresses, ccEmailAddresses);
        }

        /// <summary>
        /// The Advanced editor-browsable setting lets editors that honour it hide this member from
        /// completion lists. This raw Begin method is also what OnBeginEmailActiveLicenseFile calls
        /// for the event-based path.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginEmailActiveLicenseFile(long userID, byte[] userSecurityToken, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginEmailActiveLicenseFile(userID, userSecurityToken, activeLicenseID, toEmailAddresses, ccEmailAddresses, callback, asyncState);
        }
        
        /// <summary>
        /// Must be passed the IAsyncResult returned by the matching Begin call. This is where the
        /// out error value and the return value are read from the finished reply, and it is where a
        /// failed call can surface as an exception.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndEmailActiveLicenseFile(out WebULMHostEmailActiveLicenseFileErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndEmailActiveLicenseFile(out error, result);
        }
        
        /// <summary>
        /// Unpacks the argument array built by EmailActiveLicenseFileAsync by fixed position: 0
        /// userID, 1 token, 2 activeLicenseID, 3 To addresses, 4 CC addresses. Unboxing a slot as
        /// the wrong value type throws InvalidCastException, so both places must keep the same
        /// order. The callback and asyncState must pass through untouched, because InvokeAsync
        /// relies on them to complete the operation.
        /// </summary>
        private System.IAsyncResult OnBeginEmailActiveLicenseFile(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            long activeLicenseID = ((long)(inValues[2]));
            string[] toEmailAddresses = ((string[])(inValues[3]));
            string[] ccEmailAddresses = ((string[])(inValues[4]));
            return this.BeginEmailActiveLicenseFile(userID, userSecurityToken, activeLicenseID, toEmailAddresses, ccEmailAddresses, callback, asyncState);
        }
        
        /// <summary>
        /// Packs the outcome into the Results array the completed event receives. Out values come
        /// first in declaration order and the return value comes last, so this operation yields
        /// {error, retval}; for example, a false reply becomes {error, false} with retval at index
        /// 1.
        /// </summary>
        private object[] OnEndEmailActiveLicenseFile(System.IAsyncResult result) {
            // GetDefaultValueForInitialization returns the default value of the type, which is
            // zero for an enum. EndEmailActiveLicenseFile overwrites it before the value is
            // packed.
            WebULMHostEmailActiveLicenseFileErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostEmailActiveLicenseFileErrorEnum>();
            bool retval = this.EndEmailActiveLicenseFile(out error, result);
            return new object[] {
                    error,
                    retval};
        }
        
        /// <summary>
        /// The state object is the InvokeAsyncCompletedEventArgs that InvokeAsync built. The
        /// handler check comes first, so with no subscriber attached the results are dropped and
        /// nothing is raised. Results, Error, Cancelled and UserState are copied unchanged into the
        /// typed event arguments.
        /// </summary>
        private void OnEmailActiveLicenseFileCompleted(object state) {
            if ((this.EmailActiveLicenseFileCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.EmailActiveLicenseFileCompleted(this, new EmailActiveLicenseFileCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Convenience overload that passes null as userState. Handlers then see a null UserState
        /// and cannot tell overlapping calls apart by it.
        /// </summary>
        public void EmailActiveLicenseFileAsync(long userID, byte[] userSecurityToken, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses) {
            this.EmailActiveLicenseFileAsync(userID, userSecurityToken, activeLicenseID, toEmailAddresses, ccEmailAddresses, null);
        }
        
        /// <summary>
        /// Event-based entry point for emailing the license file. It prepares the cached delegates
        /// on first use and hands the five arguments to InvokeAsync, then returns before the
        /// service has replied.
        /// </summary>
        public void EmailActiveLicenseFileAsync(long userID, byte[] userSecurityToken, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses, object userState) {
            if ((this.onBeginEmailActiveLicenseFileDelegate == null)) {
                this.onBeginEmailActiveLicenseFileDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginEmailActiveLicenseFile);
            }
            if ((this.onEndEmailActiveLicenseFileDelegate == null)) {
                this.onEndEmailActiveLicenseFileDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndEmailActiveLicenseFile);
            }
            if ((this.onEmailActiveLicenseFileCompletedDelegate == null)) {
                this.onEmailActiveLicenseFileCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnEmailActiveLicenseFileCompleted);
            }
            // Array order must match the indices read in OnBeginEmailActiveLicenseFile: userID,
            // token, activeLicenseID, To list, CC list.
            base.InvokeAsync(this.onBeginEmailActiveLicenseFileDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        activeLicenseID,
                        toEmailAddresses,
                        ccEmailAddresses}, this.onEndEmailActiveLicenseFileDelegate, this.onEmailActiveLicenseFileCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Variant driven by employee credentials that names the target customer explicitly through
        /// customerID. It returns the same error enum type as EmailActiveLicenseFile, so one piece
        /// of handling code can cover both replies.
        /// </summary>
        public bool EmailActiveLicenseFileOnBehalfOfCustomer(out WebULMHostEmailActiveLicenseFileErrorEnum error, long employeeID, byte[] employeeSecurityToken, long customerID, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses) {
            return base.Channel.EmailActiveLicenseFileOnBehalfOfCustomer(out error, employeeID, employeeSecurityToken, customerID, activeLicenseID, toEmailAddresses, ccEmailAddresses);
        }
        
        /// <summary>
        /// Raw asynchronous start for the on-behalf-of email.
        /// OnBeginEmailActiveLicenseFileOnBehalfOfCustomer calls it for the event-based path.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginEmailActiveLicenseFileOnBehalfOfCustomer(long employeeID, byte[] employeeSecurityToken, long customerID, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginEmailActiveLicenseFileOnBehalfOfCustomer(employeeID, employeeSecurityToken, customerID, activeLicenseID, toEmailAddresses, ccEmailAddresses, callback, asyncState);
        }
        
        /// <summary>
        /// Completes the call started by the matching Begin method and fills the error value from
        /// the reply.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndEmailActiveLicenseFileOnBehalfOfCustomer(out WebULMHostEmailActiveLicenseFileErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndEmailActiveLicenseFileOnBehalfOfCustomer(out error, result);
        }
        
        /// <summary>
        /// Reads six slots by position. customerID at index 2 and activeLicenseID at index 3 are
        /// both long, so swapping them in the Async array would not throw. It would quietly send
        /// each ID to the wrong parameter, for example customer 5 and license 9 arriving as
        /// customer 9 and license 5.
        /// </summary>
        private System.IAsyncResult OnBeginEmailActiveLicenseFileOnBehalfOfCustomer(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long customerID = ((long)(inValues[2]));
            long activeLicenseID = ((long)(inValues[3]));
            string[] toEmailAddresses = ((string[])(inValues[4]));
            string[] ccEmailAddresses = ((string[])(inValues[5]));
            return this.BeginEmailActiveLicenseFileOnBehalfOfCustomer(employeeID, employeeSecurityToken, customerID, activeLicenseID, toEmailAddresses, ccEmailAddresses, callback, asyncState);
        }
        
        /// <summary>
        /// The Results layout is {error, retval}, the same shape as the plain email operation.
        /// </summary>
        private object[] OnEndEmailActiveLicenseFileOnBehalfOfCustomer(System.IAsyncResult result) {
            // Starts from the enum's default value, which the End call then replaces.
            WebULMHostEmailActiveLicenseFileErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostEmailActiveLicenseFileErrorEnum>();
            bool retval = this.EndEmailActiveLicenseFileOnBehalfOfCustomer(out error, result);
            return new object[] {
                    error,
                    retval};
        }
        
        /// <summary>
        /// Raises EmailActiveLicenseFileOnBehalfOfCustomerCompleted only if a handler is attached;
        /// otherwise the outcome is discarded.
        /// </summary>
        private void OnEmailActiveLicenseFileOnBehalfOfCustomerCompleted(object state) {
            if ((this.EmailActiveLicenseFileOnBehalfOfCustomerCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.EmailActiveLicenseFileOnBehalfOfCustomerCompleted(this, new EmailActiveLicenseFileOnBehalfOfCustomerCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Passes null as userState to the full overload below.
        /// </summary>
        public void EmailActiveLicenseFileOnBehalfOfCustomerAsync(long employeeID, byte[] employeeSecurityToken, long customerID, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses) {
            this.EmailActiveLicenseFileOnBehalfOfCustomerAsync(employeeID, employeeSecurityToken, customerID, activeLicenseID, toEmailAddresses, ccEmailAddresses, null);
        }
        
        /// <summary>
        /// Prepares the three cached delegates for this operation on first use, then queues the
        /// call through InvokeAsync and returns at once.
        /// </summary>
        public void EmailActiveLicenseFileOnBehalfOfCustomerAsync(long employeeID, byte[] employeeSecurityToken, long customerID, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses, object userState) {
            if ((this.onBeginEmailActiveLicenseFileOnBehalfOfCustomerDelegate == null)) {
                this.onBeginEmailActiveLicenseFileOnBehalfOfCustomerDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginEmailActiveLicenseFileOnBehalfOfCustomer);
            }
            if ((this.onEndEmailActiveLicenseFileOnBehalfOfCustomerDelegate == null)) {
                this.onEndEmailActiveLicenseFileOnBehalfOfCustomerDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndEmailActiveLicenseFileOnBehalfOfCustomer);
            }
            if ((this.onEmailActiveLicenseFileOnBehalfOfCustomerCompletedDelegate == null)) {
                this.onEmailActiveLicenseFileOnBehalfOfCustomerCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnEmailActiveLicenseFileOnBehalfOfCustomerCompleted);
            }
            // Order employeeID, token, customerID, activeLicenseID, To list, CC list must line up
            // with indices 0 to 5 in the OnBegin helper.
            base.InvokeAsync(this.onBeginEmailActiveLicenseFileOnBehalfOfCustomerDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        customerID,
                        activeLicenseID,
                        toEmailAddresses,
                        ccEmailAddresses}, this.onEndEmailActiveLicenseFileOnBehalfOfCustomerDelegate, this.onEmailActiveLicenseFileOnBehalfOfCustomerCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Looks up an order from a client key string using the caller's own user credentials.
        /// Unlike the order-key and order-ID lookups, it returns WebULMHostOrderInfo rather than
        /// WebULMHostOrderInfo2.
        /// </summary>
        public bool GetOrderInfoFromClientKey(out WebULMHostGetOrderInfoErrorEnum error, out WebULMHostOrderInfo retOrder, long userID, byte[] userSecurityToken, string clientKey) {
            return base.Channel.GetOrderInfoFromClientKey(out error, out retOrder, userID, userSecurityToken, clientKey);
        }
        
        /// <summary>
        /// Raw asynchronous start for the client-key lookup, used by
        /// OnBeginGetOrderInfoFromClientKey.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginGetOrderInfoFromClientKey(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetOrderInfoFromClientKey(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        /// <summary>
        /// Both out values are read here from the finished reply, together with the bool result.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndGetOrderInfoFromClientKey(out WebULMHostGetOrderInfoErrorEnum error, out WebULMHostOrderInfo retOrder, System.IAsyncResult result) {
            return base.Channel.EndGetOrderInfoFromClientKey(out error, out retOrder, result);
        }
        
        /// <summary>
        /// Slot 2 is cast to string. A null clientKey in the array casts to null without error and
        /// is forwarded as null.
        /// </summary>
        private System.IAsyncResult OnBeginGetOrderInfoFromClientKey(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string clientKey = ((string)(inValues[2]));
            return this.BeginGetOrderInfoFromClientKey(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        /// <summary>
        /// With two out values the Results array is {error, retOrder, retval}, with the order at
        /// index 1 and the bool at index 2.
        /// </summary>
        private object[] OnEndGetOrderInfoFromClientKey(System.IAsyncResult result) {
            WebULMHostGetOrderInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostGetOrderInfoErrorEnum>();
            // The default of a reference type is null, so retOrder stays null only if End does not
            // assign it.
            WebULMHostOrderInfo retOrder = this.GetDefaultValueForInitialization<WebULMHostOrderInfo>();
            bool retval = this.EndGetOrderInfoFromClientKey(out error, out retOrder, result);
            return new object[] {
                    error,
                    retOrder,
                    retval};
        }
        
        /// <summary>
        /// Wraps the raw results into GetOrderInfoFromClientKeyCompletedEventArgs for subscribers.
        /// Nothing is raised when no handler is attached.
        /// </summary>
        private void OnGetOrderInfoFromClientKeyCompleted(object state) {
            if ((this.GetOrderInfoFromClientKeyCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.GetOrderInfoFromClientKeyCompleted(this, new GetOrderInfoFromClientKeyCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload without user state; it forwards null.
        /// </summary>
        public void GetOrderInfoFromClientKeyAsync(long userID, byte[] userSecurityToken, string clientKey) {
            this.GetOrderInfoFromClientKeyAsync(userID, userSecurityToken, clientKey, null);
        }
        
        /// <summary>
        /// Event-based client-key lookup. The delegates are created once and reused, and the call
        /// returns before the reply arrives.
        /// </summary>
        public void GetOrderInfoFromClientKeyAsync(long userID, byte[] userSecurityToken, string clientKey, object userState) {
            if ((this.onBeginGetOrderInfoFromClientKeyDelegate == null)) {
                this.onBeginGetOrderInfoFromClientKeyDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginGetOrderInfoFromClientKey);
            }
            if ((this.onEndGetOrderInfoFromClientKeyDelegate == null)) {
                this.onEndGetOrderInfoFromClientKeyDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndGetOrderInfoFromClientKey);
            }
            if ((this.onGetOrderInfoFromClientKeyCompletedDelegate == null)) {
                this.onGetOrderInfoFromClientKeyCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetOrderInfoFromClientKeyCompleted);
            }
            // Argument order userID, token, clientKey matches indices 0 to 2 in
            // OnBeginGetOrderInfoFromClientKey.
            base.InvokeAsync(this.onBeginGetOrderInfoFromClientKeyDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        clientKey}, this.onEndGetOrderInfoFromClientKeyDelegate, this.onGetOrderInfoFromClientKeyCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Looks up an order from an order key string with user credentials and returns the
        /// WebULMHostOrderInfo2 shape, the same type that GetOrderInfo returns.
        /// </summary>
        public bool GetOrderInfoFromOrderKey(out WebULMHostGetOrderInfoErrorEnum error, out WebULMHostOrderInfo2 retOrder, long userID, byte[] userSecurityToken, string orderKey) {
            return base.Channel.GetOrderInfoFromOrderKey(out error, out retOrder, userID, userSecurityToken, orderKey);
        }
        
        /// <summary>
        /// Raw asynchronous start for the order-key lookup.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginGetOrderInfoFromOrderKey(long userID, byte[] userSecurityToken, string orderKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetOrderInfoFromOrderKey(userID, userSecurityToken, orderKey, callback, asyncState);
        }
        
        /// <summary>
        /// Reads the error value and the order from the finished order-key call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndGetOrderInfoFromOrderKey(out WebULMHostGetOrderInfoErrorEnum error, out WebULMHostOrderInfo2 retOrder, System.IAsyncResult result) {
            return base.Channel.EndGetOrderInfoFromOrderKey(out error, out retOrder, result);
        }
        
        /// <summary>
        /// Same three-slot layout as the client-key lookup, with orderKey at index 2 in place of
        /// clientKey.
        /// </summary>
        private System.IAsyncResult OnBeginGetOrderInfoFromOrderKey(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string orderKey = ((string)(inValues[2]));
            return this.BeginGetOrderInfoFromOrderKey(userID, userSecurityToken, orderKey, callback, asyncState);
        }
        
        /// <summary>
        /// The Results layout is {error, retOrder, retval}.
        /// </summary>
        private object[] OnEndGetOrderInfoFromOrderKey(System.IAsyncResult result) {
            WebULMHostGetOrderInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostGetOrderInfoErrorEnum>();
            // Default initial value; it is replaced when EndGetOrderInfoFromOrderKey assigns its
            // out parameter.
            WebULMHostOrderInfo2 retOrder = this.GetDefaultValueForInitialization<WebULMHostOrderInfo2>();
            bool retval = this.EndGetOrderInfoFromOrderKey(out error, out retOrder, result);
            return new object[] {
                    error,
                    retOrder,
                    retval};
        }
        
        /// <summary>
        /// Converts the base event data into GetOrderInfoFromOrderKeyCompletedEventArgs, but only
        /// when a subscriber is attached.
        /// </summary>
        private void OnGetOrderInfoFromOrderKeyCompleted(object state) {
            if ((this.GetOrderInfoFromOrderKeyCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.GetOrderInfoFromOrderKeyCompleted(this, new GetOrderInfoFromOrderKeyCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void GetOrderInfoFromOrderKeyAsync(long userID, byte[] userSecurityToken, string orderKey) {
            this.GetOrderInfoFromOrderKeyAsync(userID, userSecurityToken, orderKey, null);
        }
        
        /// <summary>
        /// Event-based order-key lookup using lazily built, cached delegates.
        /// </summary>
        public void GetOrderInfoFromOrderKeyAsync(long userID, byte[] userSecurityToken, string orderKey, object userState) {
            if ((this.onBeginGetOrderInfoFromOrderKeyDelegate == null)) {
                this.onBeginGetOrderInfoFromOrderKeyDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginGetOrderInfoFromOrderKey);
            }
            if ((this.onEndGetOrderInfoFromOrderKeyDelegate == null)) {
                this.onEndGetOrderInfoFromOrderKeyDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndGetOrderInfoFromOrderKey);
            }
            if ((this.onGetOrderInfoFromOrderKeyCompletedDelegate == null)) {
                this.onGetOrderInfoFromOrderKeyCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetOrderInfoFromOrderKeyCompleted);
            }
            // Argument order userID, token, orderKey, as read back by the OnBegin helper.
            base.InvokeAsync(this.onBeginGetOrderInfoFromOrderKeyDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        orderKey}, this.onEndGetOrderInfoFromOrderKeyDelegate, this.onGetOrderInfoFromOrderKeyCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Looks up an order by numeric orderID using employee credentials rather than user
        /// credentials, returning WebULMHostOrderInfo2.
        /// </summary>
        public bool GetOrderInfo(out WebULMHostGetOrderInfoErrorEnum error, out WebULMHostOrderInfo2 retOrder, long employeeID, byte[] employeeSecurityToken, long orderID) {
            return base.Channel.GetOrderInfo(out error, out retOrder, employeeID, employeeSecurityToken, orderID);
        }
        
        /// <summary>
        /// Raw asynchronous start for the order lookup by ID.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginGetOrderInfo(long employeeID, byte[] employeeSecurityToken, long orderID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetOrderInfo(employeeID, employeeSecurityToken, orderID, callback, asyncState);
        }
        
        /// <summary>
        /// Completes the lookup and fills the error value and the order from the reply.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndGetOrderInfo(out WebULMHostGetOrderInfoErrorEnum error, out WebULMHostOrderInfo2 retOrder, System.IAsyncResult result) {
            return base.Channel.EndGetOrderInfo(out error, out retOrder, result);
        }
        
        /// <summary>
        /// employeeID at index 0 and orderID at index 2 are both long, so a mix-up in the array
        /// order would pass the wrong number without any cast failure.
        /// </summary>
        private System.IAsyncResult OnBeginGetOrderInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long orderID = ((long)(inValues[2]));
            return this.BeginGetOrderInfo(employeeID, employeeSecurityToken, orderID, callback, asyncState);
        }
        
        /// <summary>
        /// The Results layout is {error, retOrder, retval}; for a failed lookup the error value and
        /// a false retval still occupy slots 0 and 2.
        /// </summary>
        private object[] OnEndGetOrderInfo(System.IAsyncResult result) {
            WebULMHostGetOrderInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostGetOrderInfoErrorEnum>();
            WebULMHostOrderInfo2 retOrder = this.GetDefaultValueForInitialization<WebULMHostOrderInfo2>();
            bool retval = this.EndGetOrderInfo(out error, out retOrder, result);
            return new object[] {
                    error,
                    retOrder,
                    retval};
        }
        
        /// <summary>
        /// Raises GetOrderInfoCompleted with typed arguments when a handler is attached; otherwise
        /// the result is dropped.
        /// </summary>
        private void OnGetOrderInfoCompleted(object state) {
            if ((this.GetOrderInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.GetOrderInfoCompleted(this, new GetOrderInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void GetOrderInfoAsync(long employeeID, byte[] employeeSecurityToken, long orderID) {
            this.GetOrderInfoAsync(employeeID, employeeSecurityToken, orderID, null);
        }
        
        /// <summary>
        /// Event-based order lookup by ID; it queues the work and returns immediately.
        /// </summary>
        public void GetOrderInfoAsync(long employeeID, byte[] employeeSecurityToken, long orderID, object userState) {
            if ((this.onBeginGetOrderInfoDelegate == null)) {
                this.onBeginGetOrderInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginGetOrderInfo);
            }
            if ((this.onEndGetOrderInfoDelegate == null)) {
                this.onEndGetOrderInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndGetOrderInfo);
            }
            if ((this.onGetOrderInfoCompletedDelegate == null)) {
                this.onGetOrderInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetOrderInfoCompleted);
            }
            // Order employeeID, token, orderID matches the indices read in OnBeginGetOrderInfo.
            base.InvokeAsync(this.onBeginGetOrderInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        orderID}, this.onEndGetOrderInfoDelegate, this.onGetOrderInfoCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Takes only the caller's own ID and token, with no target parameter, and returns that
        /// user's info record together with an error value.
        /// </summary>
        public bool QueryActiveUserInfo(out WebULMHostQueryUserInfoErrorEnum error, out WebULMHostUserInfo retUserInfo, long userID, byte[] userSecurityToken) {
            return base.Channel.QueryActiveUserInfo(out error, out retUserInfo, userID, userSecurityToken);
        }
        
        /// <summary>
        /// Raw asynchronous start for the active-user query.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryActiveUserInfo(long userID, byte[] userSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryActiveUserInfo(userID, userSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Reads the error value and the user info from the completed query.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryActiveUserInfo(out WebULMHostQueryUserInfoErrorEnum error, out WebULMHostUserInfo retUserInfo, System.IAsyncResult result) {
            return base.Channel.EndQueryActiveUserInfo(out error, out retUserInfo, result);
        }
        
        /// <summary>
        /// Only two slots are read, userID at 0 and token at 1, which matches the two-element array
        /// built by QueryActiveUserInfoAsync.
        /// </summary>
        private System.IAsyncResult OnBeginQueryActiveUserInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            return this.BeginQueryActiveUserInfo(userID, userSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// The Results layout is {error, retUserInfo, retval}.
        /// </summary>
        private object[] OnEndQueryActiveUserInfo(System.IAsyncResult result) {
            WebULMHostQueryUserInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostQueryUserInfoErrorEnum>();
            // Starts at null as the default of a reference type until End assigns it.
            WebULMHostUserInfo retUserInfo = this.GetDefaultValueForInitialization<WebULMHostUserInfo>();
            bool retval = this.EndQueryActiveUserInfo(out error, out retUserInfo, result);
            return new object[] {
                    error,
                    retUserInfo,
                    retval};
        }
        
        /// <summary>
        /// Raises QueryActiveUserInfoCompleted if any handler is attached.
        /// </summary>
        private void OnQueryActiveUserInfoCompleted(object state) {
            if ((this.QueryActiveUserInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryActiveUserInfoCompleted(this, new QueryActiveUserInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryActiveUserInfoAsync(long userID, byte[] userSecurityToken) {
            this.QueryActiveUserInfoAsync(userID, userSecurityToken, null);
        }
        
        /// <summary>
        /// Event-based active-user query using the cached delegates.
        /// </summary>
        public void QueryActiveUserInfoAsync(long userID, byte[] userSecurityToken, object userState) {
            if ((this.onBeginQueryActiveUserInfoDelegate == null)) {
                this.onBeginQueryActiveUserInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryActiveUserInfo);
            }
            if ((this.onEndQueryActiveUserInfoDelegate == null)) {
                this.onEndQueryActiveUserInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryActiveUserInfo);
            }
            if ((this.onQueryActiveUserInfoCompletedDelegate == null)) {
                this.onQueryActiveUserInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryActiveUserInfoCompleted);
            }
            // The two-element array is userID then token.
            base.InvokeAsync(this.onBeginQueryActiveUserInfoDelegate, new object[] {
                        userID,
                        userSecurityToken}, this.onEndQueryActiveUserInfoDelegate, this.onQueryActiveUserInfoCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Employee-side lookup by email address with three out values: the error, the user info,
        /// and a long customer ID read back from the reply.
        /// </summary>
        public bool QueryUserInfoByEmail(out WebULMHostQueryUserInfoErrorEnum error, out WebULMHostUserInfo retUserInfo, out long retExistingCustomerIDIfAny, long employeeID, byte[] employeeSecurityToken, string emailAddress) {
            return base.Channel.QueryUserInfoByEmail(out error, out retUserInfo, out retExistingCustomerIDIfAny, employeeID, employeeSecurityToken, emailAddress);
        }
        
        /// <summary>
        /// Raw asynchronous start for the email lookup.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryUserInfoByEmail(long employeeID, byte[] employeeSecurityToken, string emailAddress, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryUserInfoByEmail(employeeID, employeeSecurityToken, emailAddress, callback, asyncState);
        }
        
        /// <summary>
        /// All three out values are taken from the finished reply here.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryUserInfoByEmail(out WebULMHostQueryUserInfoErrorEnum error, out WebULMHostUserInfo retUserInfo, out long retExistingCustomerIDIfAny, System.IAsyncResult result) {
            return base.Channel.EndQueryUserInfoByEmail(out error, out retUserInfo, out retExistingCustomerIDIfAny, result);
        }
        
        /// <summary>
        /// emailAddress is read from slot 2 as a string. Null passes through as null and is not
        /// validated on this side.
        /// </summary>
        private System.IAsyncResult OnBeginQueryUserInfoByEmail(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            string emailAddress = ((string)(inValues[2]));
            return this.BeginQueryUserInfoByEmail(employeeID, employeeSecurityToken, emailAddress, callback, asyncState);
        }
        
        /// <summary>
        /// With three out values the Results array has four entries: {error, retUserInfo,
        /// retExistingCustomerIDIfAny, retval}. The customer ID sits at index 2 and the bool at
        /// index 3.
        /// </summary>
        private object[] OnEndQueryUserInfoByEmail(System.IAsyncResult result) {
            WebULMHostQueryUserInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostQueryUserInfoErrorEnum>();
            WebULMHostUserInfo retUserInfo = this.GetDefaultValueForInitialization<WebULMHostUserInfo>();
            // GetDefaultValueForInitialization for long returns 0, which End then overwrites with
            // the value from the reply.
            long retExistingCustomerIDIfAny = this.GetDefaultValueForInitialization<long>();
            bool retval = this.EndQueryUserInfoByEmail(out error, out retUserInfo, out retExistingCustomerIDIfAny, result);
            return new object[] {
                    error,
                    retUserInfo,
                    retExistingCustomerIDIfAny,
                    retval};
        }
        
        /// <summary>
        /// Wraps the four-entry result array in QueryUserInfoByEmailCompletedEventArgs for
        /// subscribers.
        /// </summary>
        private void OnQueryUserInfoByEmailCompleted(object state) {
            if ((this.QueryUserInfoByEmailCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryUserInfoByEmailCompleted(this, new QueryUserInfoByEmailCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryUserInfoByEmailAsync(long employeeID, byte[] employeeSecurityToken, string emailAddress) {
            this.QueryUserInfoByEmailAsync(employeeID, employeeSecurityToken, emailAddress, null);
        }
        
        /// <summary>
        /// Event-based email lookup; the three delegates are built on first use and the call
        /// returns before the reply.
        /// </summary>
        public void QueryUserInfoByEmailAsync(long employeeID, byte[] employeeSecurityToken, string emailAddress, object userState) {
            if ((this.onBeginQueryUserInfoByEmailDelegate == null)) {
                this.onBeginQueryUserInfoByEmailDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryUserInfoByEmail);
            }
            if ((this.onEndQueryUserInfoByEmailDelegate == null)) {
                this.onEndQueryUserInfoByEmailDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryUserInfoByEmail);
            }
            if ((this.onQueryUserInfoByEmailCompletedDelegate == null)) {
                this.onQueryUserInfoByEmailCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryUserInfoByEmailCompleted);
            }
            // Order employeeID, token, emailAddress matches the indices in
            // OnBeginQueryUserInfoByEmail.
            base.InvokeAsync(this.onBeginQueryUserInfoByEmailDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        emailAddress}, this.onEndQueryUserInfoByEmailDelegate, this.onQueryUserInfoByEmailCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Sends a details object and receives back a details object plus an array of user records.
        /// The two details values are separate parameters, and the method passes both through
        /// without examining them.
        /// </summary>
        public bool QueryUserInfos(out WebULMHostQueryUserInfoErrorEnum error, out WebULMHostQueryUserInfosDetails retQueryUserInfosDetails, out WebULMHostUserInfo[] retUserInfos, long employeeID, byte[] employeeSecurityToken, WebULMHostQueryUserInfosDetails details) {
            return base.Channel.QueryUserInfos(out error, out retQueryUserInfosDetails, out retUserInfos, employeeID, employeeSecurityToken, details);
        }
        
        /// <summary>
        /// Raw asynchronous start for the multi-user query.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryUserInfos(long employeeID, byte[] employeeSecurityToken, WebULMHostQueryUserInfosDetails details, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryUserInfos(employeeID, employeeSecurityToken, details, callback, asyncState);
        }
        
        /// <summary>
        /// Completes the query and reads the returned details object and user array from the reply.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryUserInfos(out WebULMHostQueryUserInfoErrorEnum error, out WebULMHostQueryUserInfosDetails retQueryUserInfosDetails, out WebULMHostUserInfo[] retUserInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryUserInfos(out error, out retQueryUserInfosDetails, out retUserInfos, result);
        }
        
        /// <summary>
        /// Casting slot 2 to the details type accepts null, so a null details object reaches the
        /// service as null rather than failing here.
        /// </summary>
        private System.IAsyncResult OnBeginQueryUserInfos(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            WebULMHostQueryUserInfosDetails details = ((WebULMHostQueryUserInfosDetails)(inValues[2]));
            return this.BeginQueryUserInfos(employeeID, employeeSecurityToken, details, callback, asyncState);
        }
        
        /// <summary>
        /// Results has four entries: {error, retQueryUserInfosDetails, retUserInfos, retval}.
        /// Handlers reading by position find the user array at index 2.
        /// </summary>
        private object[] OnEndQueryUserInfos(System.IAsyncResult result) {
            WebULMHostQueryUserInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostQueryUserInfoErrorEnum>();
            WebULMHostQueryUserInfosDetails retQueryUserInfosDetails = this.GetDefaultValueForInitialization<WebULMHostQueryUserInfosDetails>();
            // The default for an array type is null, so the array is null until End assigns it.
            WebULMHostUserInfo[] retUserInfos = this.GetDefaultValueForInitialization<WebULMHostUserInfo[]>();
            bool retval = this.EndQueryUserInfos(out error, out retQueryUserInfosDetails, out retUserInfos, result);
            return new object[] {
                    error,
                    retQueryUserInfosDetails,
                    retUserInfos,
                    retval};
        }
        
        /// <summary>
        /// Raises QueryUserInfosCompleted with typed arguments when a handler is attached;
        /// otherwise the results are discarded.
        /// </summary>
        private void OnQueryUserInfosCompleted(object state) {
            if ((this.QueryUserInfosCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryUserInfosCompleted(this, new QueryUserInfosCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Convenience overload that calls the userState overload with null.
        /// </summary>
        public void QueryUserInfosAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostQueryUserInfosDetails details) {
            this.QueryUserInfosAsync(employeeID, employeeSecurityToken, details, null);
        }
    }
}
#pragma warning restore 1591
