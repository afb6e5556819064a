/*
 * Exposes the order and pending-license-request operations of the WebULMHost service contract on
 * the WCF client proxy, most of them in three calling styles. Synchronous and Begin/End methods
 * hand their arguments straight to base.Channel and return what the channel returns. The
 * event-based Async methods box their arguments into an object array and give
 * ClientBase.InvokeAsync three delegates: an OnBegin method that unboxes the array by position and
 * starts the Begin call, an OnEnd method that gathers the out values and return value into a
 * result array, and an OnCompleted method that raises the matching event. The delegates are kept
 * in fields, created on first use and reused by later calls, so the argument positions packed in
 * each Async method must match those read in its OnBegin method.
 */
namespace WebULMConfig.WebULMHost {
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        /// <summary>
        /// Turns the finished QueryUserPersonalOrders call into the result array that InvokeAsync
        /// stores and later exposes as Results on the completed event args.
        /// </summary>
        private object[] OnEndQueryUserPersonalOrders(System.IAsyncResult result) {
            // Both locals start at default(T) from GetDefaultValueForInitialization, so the enum
            // holds its zero value, None, and the array holds null until
            // EndQueryUserPersonalOrders assigns the out parameters.
            WebULMHostBaseErrorEnum retValue_Error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            WebULMHostOrderInfo2[] retValue_ReturnedOrderInfos = this.GetDefaultValueForInitialization<WebULMHostOrderInfo2[]>();
            // Ends the operation with the IAsyncResult that InvokeAsync received from the begin
            // side; an exception thrown here is caught by InvokeAsync and reported through Error
            // on the completed event args instead of reaching the caller.
            bool retVal = this.EndQueryUserPersonalOrders(out retValue_Error, out retValue_ReturnedOrderInfos, result);
            // Result layout is the error at index 0, the order array at index 1 and the boolean
            // return value at index 2; reordering it changes what each position of Results holds
            // for the event args built from it.
            return new object[] {
                    retValue_Error,
                    retValue_ReturnedOrderInfos,
                    retVal};
        }
        
        /// <summary>
        /// Runs as the SendOrPostCallback that InvokeAsync posts when the operation finishes,
        /// through the synchronization context captured at the start, so a UI caller receives it on
        /// its own thread; state carries results, error, cancellation flag and user state.
        /// </summary>
        private void OnQueryUserPersonalOrdersCompleted(object state) {
            // With no handler subscribed the outcome is dropped here and nothing else observes it,
            // including any error from the End call.
            if ((this.queryUserPersonalOrdersCompleted != null)) {
                // The cast holds because InvokeAsync passes its own InvokeAsyncCompletedEventArgs
                // as the callback state.
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                // Rewraps the same Results, Error, Cancelled and UserState into the
                // operation-specific args type and raises the event with this client as sender.
                this.queryUserPersonalOrdersCompleted(this, new QueryUserPersonalOrdersCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Convenience overload that starts the call with a null userState, so handlers cannot tell
        /// concurrent calls made through it apart by UserState.
        /// </summary>
        public void QueryUserPersonalOrdersAsync(
                    long userID, 
                    byte[] userSecurityToken, 
                    long optionalProductID) {
            this.QueryUserPersonalOrdersAsync(userID, userSecurityToken, optionalProductID, null);
        }
        
        /// <summary>
        /// Starts QueryUserPersonalOrders without blocking; the outcome arrives only through the
        /// queryUserPersonalOrdersCompleted event, and userState comes back unchanged as UserState.
        /// </summary>
        public void QueryUserPersonalOrdersAsync(
                    long userID, 
                    byte[] userSecurityToken, 
                    long optionalProductID, 
                    object userState) {
            // Each of the three delegates is built on the first call and kept in a field, so later
            // calls reuse it instead of allocating a new one.
            if ((this.onBeginQueryUserPersonalOrdersDelegate == null)) {
                this.onBeginQueryUserPersonalOrdersDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryUserPersonalOrders);
            }
            if ((this.onEndQueryUserPersonalOrdersDelegate == null)) {
                this.onEndQueryUserPersonalOrdersDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryUserPersonalOrders);
            }
            if ((this.onQueryUserPersonalOrdersCompletedDelegate == null)) {
                this.onQueryUserPersonalOrdersCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryUserPersonalOrdersCompleted);
            }
            // InvokeAsync passes this array to the begin delegate as inValues, so its positions,
            // userID at 0, token at 1 and optionalProductID at 2, are the ones the begin method
            // has to read.
            base.InvokeAsync(this.onBeginQueryUserPersonalOrdersDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        optionalProductID}, this.onEndQueryUserPersonalOrdersDelegate, this.onQueryUserPersonalOrdersCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call that returns the service's boolean result and fills error and the pending
        /// request array through out parameters; a communication exception from the channel
        /// propagates to the caller.
        /// </summary>
        public bool QueryUserPendingProductRequests(out WebULMHostBaseErrorEnum error, out WebULMHostPendingLicenseRequestInfo[] retPendingLicenseRequestInfos, long userID, byte[] userSecurityToken) {
            return base.Channel.QueryUserPendingProductRequests(out error, out retPendingLicenseRequestInfos, userID, userSecurityToken);
        }
        
        /// <summary>
        /// Marked Advanced so editors hide it from default completion lists;
        /// OnBeginQueryUserPendingProductRequests starts the event-based call through it.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryUserPendingProductRequests(long userID, byte[] userSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryUserPendingProductRequests(userID, userSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Must receive the IAsyncResult returned by the matching Begin call; the out values are
        /// only filled once this returns.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryUserPendingProductRequests(out WebULMHostBaseErrorEnum error, out WebULMHostPendingLicenseRequestInfo[] retPendingLicenseRequestInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryUserPendingProductRequests(out error, out retPendingLicenseRequestInfos, result);
        }
        
        /// <summary>
        /// Begin delegate for InvokeAsync: unpacks the array built in
        /// QueryUserPendingProductRequestsAsync and starts the channel call with the callback
        /// InvokeAsync supplies.
        /// </summary>
        private System.IAsyncResult OnBeginQueryUserPendingProductRequests(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Unboxing cast, so a null in slot 0 would throw; QueryUserPendingProductRequestsAsync
            // stores its long userID here.
            long userID = ((long)(inValues[0]));
            // A null token passes through this reference cast unchanged and reaches the channel
            // call as null.
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            return this.BeginQueryUserPendingProductRequests(userID, userSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// End delegate: collects the error and the pending request array from the out parameters
        /// plus the boolean return into the result array InvokeAsync keeps.
        /// </summary>
        private object[] OnEndQueryUserPendingProductRequests(System.IAsyncResult result) {
            WebULMHostBaseErrorEnum retValue_Error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            WebULMHostPendingLicenseRequestInfo[] retValue_ReturnedPendingLicenseRequestInfos = this.GetDefaultValueForInitialization<WebULMHostPendingLicenseRequestInfo[]>();
            bool retVal = this.EndQueryUserPendingProductRequests(out retValue_Error, out retValue_ReturnedPendingLicenseRequestInfos, result);
            // Same layout as the other query results: error, array and boolean at indices 0, 1 and
            // 2.
            return new object[] {
                    retValue_Error,
                    retValue_ReturnedPendingLicenseRequestInfos,
                    retVal};
        }
        
        /// <summary>
        /// Raises queryUserPendingProductRequestsCompleted on the posted completion, and does
        /// nothing when no handler is attached.
        /// </summary>
        private void OnQueryUserPendingProductRequestsCompleted(object state) {
            if ((this.queryUserPendingProductRequestsCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryUserPendingProductRequestsCompleted(this, new QueryUserPendingProductRequestsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload without userState; forwards to the full version with null.
        /// </summary>
        public void QueryUserPendingProductRequestsAsync(long userID, byte[] userSecurityToken) {
            this.QueryUserPendingProductRequestsAsync(userID, userSecurityToken, null);
        }
        
        /// <summary>
        /// Event-based start of QueryUserPendingProductRequests; returns at once and reports
        /// through the completed event.
        /// </summary>
        public void QueryUserPendingProductRequestsAsync(long userID, byte[] userSecurityToken, object userState) {
            if ((this.onBeginQueryUserPendingProductRequestsDelegate == null)) {
                this.onBeginQueryUserPendingProductRequestsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryUserPendingProductRequests);
            }
            if ((this.onEndQueryUserPendingProductRequestsDelegate == null)) {
                this.onEndQueryUserPendingProductRequestsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryUserPendingProductRequests);
            }
            if ((this.onQueryUserPendingProductRequestsCompletedDelegate == null)) {
                this.onQueryUserPendingProductRequestsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryUserPendingProductRequestsCompleted);
            }
            // Two-element argument array, userID at 0 and token at 1, matching the reads in
            // OnBeginQueryUserPendingProductRequests.
            base.InvokeAsync(this.onBeginQueryUserPendingProductRequestsDelegate, new object[] {
                        userID,
                        userSecurityToken}, this.onEndQueryUserPendingProductRequestsDelegate, this.onQueryUserPendingProductRequestsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Reports failures through its own WebULMHostAddPendingLicenseRequestErrorEnum, whose
        /// values besides None and Unhandled are NotLinked and AlreadyExists, so it is a different
        /// type from WebULMHostBaseErrorEnum; no data array comes back.
        /// </summary>
        public bool AddPendingLicenseRequest(out WebULMHostAddPendingLicenseRequestErrorEnum error, long userID, byte[] userSecurityToken, long productID, WebULMHostOrderTypeEnum2 orderType, string companyNameFromUser) {
            return base.Channel.AddPendingLicenseRequest(out error, userID, userSecurityToken, productID, orderType, companyNameFromUser);
        }
        
        /// <summary>
        /// Advanced-hidden asynchronous start used by OnBeginAddPendingLicenseRequest;
        /// companyNameFromUser is passed on as given, null included.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddPendingLicenseRequest(long userID, byte[] userSecurityToken, long productID, WebULMHostOrderTypeEnum2 orderType, string companyNameFromUser, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddPendingLicenseRequest(userID, userSecurityToken, productID, orderType, companyNameFromUser, callback, asyncState);
        }
        
        /// <summary>
        /// Only the error value and the boolean come back; the operation returns no records.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddPendingLicenseRequest(out WebULMHostAddPendingLicenseRequestErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndAddPendingLicenseRequest(out error, result);
        }
        
        /// <summary>
        /// Reads five positions in the order AddPendingLicenseRequestAsync writes them: userID,
        /// token, productID, orderType, companyNameFromUser.
        /// </summary>
        private System.IAsyncResult OnBeginAddPendingLicenseRequest(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            // Slot 2 holds a boxed long just like slot 0, so swapping userID and productID in the
            // packing array would not fail here but would send the two IDs reversed.
            long productID = ((long)(inValues[2]));
            // Unboxes the order type; its values are None, Full and Update.
            WebULMHostOrderTypeEnum2 orderType = ((WebULMHostOrderTypeEnum2)(inValues[3]));
            string companyNameFromUser = ((string)(inValues[4]));
            return this.BeginAddPendingLicenseRequest(userID, userSecurityToken, productID, orderType, companyNameFromUser, callback, asyncState);
        }
        
        /// <summary>
        /// Produces a two-element result array, error at 0 and the boolean at 1, shorter than the
        /// three-element arrays of the query operations.
        /// </summary>
        private object[] OnEndAddPendingLicenseRequest(System.IAsyncResult result) {
            WebULMHostAddPendingLicenseRequestErrorEnum retValue_Error = this.GetDefaultValueForInitialization<WebULMHostAddPendingLicenseRequestErrorEnum>();
            bool retVal = this.EndAddPendingLicenseRequest(out retValue_Error, result);
            return new object[] {
                    retValue_Error,
                    retVal};
        }
        
        /// <summary>
        /// Completion callback for AddPendingLicenseRequest; raises
        /// addPendingLicenseRequestCompleted only when a handler is subscribed.
        /// </summary>
        private void OnAddPendingLicenseRequestCompleted(object state) {
            if ((this.addPendingLicenseRequestCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.addPendingLicenseRequestCompleted(this, new AddPendingLicenseRequestCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Null-userState overload of AddPendingLicenseRequestAsync.
        /// </summary>
        public void AddPendingLicenseRequestAsync(long userID, byte[] userSecurityToken, long productID, WebULMHostOrderTypeEnum2 orderType, string companyNameFromUser) {
            this.AddPendingLicenseRequestAsync(userID, userSecurityToken, productID, orderType, companyNameFromUser, null);
        }
        
        /// <summary>
        /// Starts AddPendingLicenseRequest through InvokeAsync, caching its begin, end and
        /// completion delegates on first use.
        /// </summary>
        public void AddPendingLicenseRequestAsync(long userID, byte[] userSecurityToken, long productID, WebULMHostOrderTypeEnum2 orderType, string companyNameFromUser, object userState) {
            if ((this.onBeginAddPendingLicenseRequestDelegate == null)) {
                this.onBeginAddPendingLicenseRequestDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginAddPendingLicenseRequest);
            }
            if ((this.onEndAddPendingLicenseRequestDelegate == null)) {
                this.onEndAddPendingLicenseRequestDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndAddPendingLicenseRequest);
            }
            if ((this.onAddPendingLicenseRequestCompletedDelegate == null)) {
                this.onAddPendingLicenseRequestCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddPendingLicenseRequestCompleted);
            }
            // Five arguments boxed in the order OnBeginAddPendingLicenseRequest unboxes them; the
            // long and enum values are boxed here and unboxed there.
            base.InvokeAsync(this.onBeginAddPendingLicenseRequestDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        productID,
                        orderType,
                        companyNameFromUser}, this.onEndAddPendingLicenseRequestDelegate, this.onAddPendingLicenseRequestCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Takes an employee ID and token rather than a user's, plus the whole pending request
        /// record to send; failures come back as WebULMHostUpdatePendingLicenseRequestErrorEnum,
        /// which adds NoEmployee to None and Unhandled.
        /// </summary>
        public bool UpdatePendingLicenseRequest(out WebULMHostUpdatePendingLicenseRequestErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMHostPendingLicenseRequestInfo pendingLicenseRequestInfo) {
            return base.Channel.UpdatePendingLicenseRequest(out error, employeeID, employeeSecurityToken, pendingLicenseRequestInfo);
        }
        
        /// <summary>
        /// Asynchronous start used by OnBeginUpdatePendingLicenseRequest, hidden from default
        /// completion lists.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdatePendingLicenseRequest(long employeeID, byte[] employeeSecurityToken, WebULMHostPendingLicenseRequestInfo pendingLicenseRequestInfo, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUpdatePendingLicenseRequest(employeeID, employeeSecurityToken, pendingLicenseRequestInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Returns only the error value and the boolean; the record that was sent is not handed
        /// back.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdatePendingLicenseRequest(out WebULMHostUpdatePendingLicenseRequestErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndUpdatePendingLicenseRequest(out error, result);
        }
        
        /// <summary>
        /// Begin delegate unpacking employeeID, token and the request record from positions 0 to 2.
        /// </summary>
        private System.IAsyncResult OnBeginUpdatePendingLicenseRequest(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            // A reference cast, so a null record passes through to the channel call unchanged.
            WebULMHostPendingLicenseRequestInfo pendingLicenseRequestInfo = ((WebULMHostPendingLicenseRequestInfo)(inValues[2]));
            return this.BeginUpdatePendingLicenseRequest(employeeID, employeeSecurityToken, pendingLicenseRequestInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Two-element result: error at 0, boolean at 1.
        /// </summary>
        private object[] OnEndUpdatePendingLicenseRequest(System.IAsyncResult result) {
            WebULMHostUpdatePendingLicenseRequestErrorEnum retValue_Error = this.GetDefaultValueForInitialization<WebULMHostUpdatePendingLicenseRequestErrorEnum>();
            bool retVal = this.EndUpdatePendingLicenseRequest(out retValue_Error, result);
            return new object[] {
                    retValue_Error,
                    retVal};
        }
        
        /// <summary>
        /// Raises updatePendingLicenseRequestCompleted on completion when a handler exists.
        /// </summary>
        private void OnUpdatePendingLicenseRequestCompleted(object state) {
            if ((this.updatePendingLicenseRequestCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.updatePendingLicenseRequestCompleted(this, new UpdatePendingLicenseRequestCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that passes a null userState.
        /// </summary>
        public void UpdatePendingLicenseRequestAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostPendingLicenseRequestInfo pendingLicenseRequestInfo) {
            this.UpdatePendingLicenseRequestAsync(employeeID, employeeSecurityToken, pendingLicenseRequestInfo, null);
        }
        
        /// <summary>
        /// Event-based start of UpdatePendingLicenseRequest; returns before the service answers.
        /// </summary>
        public void UpdatePendingLicenseRequestAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostPendingLicenseRequestInfo pendingLicenseRequestInfo, object userState) {
            if ((this.onBeginUpdatePendingLicenseRequestDelegate == null)) {
                this.onBeginUpdatePendingLicenseRequestDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginUpdatePendingLicenseRequest);
            }
            if ((this.onEndUpdatePendingLicenseRequestDelegate == null)) {
                this.onEndUpdatePendingLicenseRequestDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndUpdatePendingLicenseRequest);
            }
            if ((this.onUpdatePendingLicenseRequestCompletedDelegate == null)) {
                this.onUpdatePendingLicenseRequestCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdatePendingLicenseRequestCompleted);
            }
            // Argument positions employeeID, token and record match the reads in
            // OnBeginUpdatePendingLicenseRequest.
            base.InvokeAsync(this.onBeginUpdatePendingLicenseRequestDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        pendingLicenseRequestInfo}, this.onEndUpdatePendingLicenseRequestDelegate, this.onUpdatePendingLicenseRequestCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Employee-side order search returning WebULMHostBaseOrderInfo2 records; type takes Name,
        /// Company, Product or ID, filter FreeTextDB, FreeTextAllDBs or StartWithAllDBs, pole Full,
        /// Positive or Negative, activation Full, Invalid or Valid, and query, hostIDEncrypted and
        /// productIDs are passed on as given.
        /// </summary>
        public bool QueryOrders(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retBaseOrders, long employeeID, byte[] employeeSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs) {
            return base.Channel.QueryOrders(out error, out retBaseOrders, employeeID, employeeSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs);
        }
        
        /// <summary>
        /// Asynchronous start of QueryOrders with the same nine arguments, used by
        /// OnBeginQueryOrders.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryOrders(long employeeID, byte[] employeeSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryOrders(employeeID, employeeSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Completes QueryOrders; error and the order array are written through out parameters.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryOrders(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retBaseOrders, System.IAsyncResult result) {
            return base.Channel.EndQueryOrders(out error, out retBaseOrders, result);
        }
        
        /// <summary>
        /// Unpacks nine positions in the order QueryOrdersAsync writes them; the five slots holding
        /// a long or an enum are unboxed, so a null in any of them would throw.
        /// </summary>
        private System.IAsyncResult OnBeginQueryOrders(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            WebULMHostQueryLicenseTypeEnum type = ((WebULMHostQueryLicenseTypeEnum)(inValues[2]));
            string query = ((string)(inValues[3]));
            byte[] hostIDEncrypted = ((byte[])(inValues[4]));
            WebULMHostQueryLicenseFilterEnum filter = ((WebULMHostQueryLicenseFilterEnum)(inValues[5]));
            WebULMHostPoleEnum pole = ((WebULMHostPoleEnum)(inValues[6]));
            WebULMHostQueryLicenseActivationEnum activation = ((WebULMHostQueryLicenseActivationEnum)(inValues[7]));
            // productIDs is a reference cast, so a null array reaches the channel call as null.
            long[] productIDs = ((long[])(inValues[8]));
            return this.BeginQueryOrders(employeeID, employeeSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Result layout is error, order records and boolean at indices 0, 1 and 2.
        /// </summary>
        private object[] OnEndQueryOrders(System.IAsyncResult result) {
            WebULMHostBaseErrorEnum retValue_Error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            // Typed as WebULMHostBaseOrderInfo2[], the record without ProductID and OrderType that
            // the full-details query returns.
            WebULMHostBaseOrderInfo2[] retValue_retBaseOrders = this.GetDefaultValueForInitialization<WebULMHostBaseOrderInfo2[]>();
            bool retVal = this.EndQueryOrders(out retValue_Error, out retValue_retBaseOrders, result);
            return new object[] {
                    retValue_Error,
                    retValue_retBaseOrders,
                    retVal};
        }
        
        /// <summary>
        /// Raises queryOrdersCompleted with the posted results if a handler is attached.
        /// </summary>
        private void OnQueryOrdersCompleted(object state) {
            if ((this.queryOrdersCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryOrdersCompleted(this, new QueryOrdersCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload without userState.
        /// </summary>
        public void QueryOrdersAsync(
                    long employeeID, 
                    byte[] employeeSecurityToken, 
                    WebULMHostQueryLicenseTypeEnum type, 
                    string query, 
                    byte[] hostIDEncrypted, 
                    WebULMHostQueryLicenseFilterEnum filter, 
                    WebULMHostPoleEnum pole, 
                    WebULMHostQueryLicenseActivationEnum activation, 
                    long[] productIDs) {
            this.QueryOrdersAsync(employeeID, employeeSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, null);
        }
        
        /// <summary>
        /// Starts QueryOrders on the event-based pattern; the call returns before the service
        /// answers.
        /// </summary>
        public void QueryOrdersAsync(
                    long employeeID, 
                    byte[] employeeSecurityToken, 
                    WebULMHostQueryLicenseTypeEnum type, 
                    string query, 
                    byte[] hostIDEncrypted, 
                    WebULMHostQueryLicenseFilterEnum filter, 
                    WebULMHostPoleEnum pole, 
                    WebULMHostQueryLicenseActivationEnum activation, 
                    long[] productIDs, 
                    object userState) {
            if ((this.onBeginQueryOrdersDelegate == null)) {
                this.onBeginQueryOrdersDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryOrders);
            }
            if ((this.onEndQueryOrdersDelegate == null)) {
                this.onEndQueryOrdersDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryOrders);
            }
            if ((this.onQueryOrdersCompletedDelegate == null)) {
                this.onQueryOrdersCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryOrdersCompleted);
            }
            // Nine arguments in the order employeeID, token, type, query, hostIDEncrypted, filter,
            // pole, activation, productIDs; OnBeginQueryOrders relies on these positions.
            base.InvokeAsync(this.onBeginQueryOrdersDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        type,
                        query,
                        hostIDEncrypted,
                        filter,
                        pole,
                        activation,
                        productIDs}, this.onEndQueryOrdersDelegate, this.onQueryOrdersCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Same filter arguments as QueryOrders, but takes employeeOrUserID and securityToken, and
        /// fills retOrders with WebULMHostOrderInfo2 records, which add ProductID and OrderType to
        /// the fields of WebULMHostBaseOrderInfo2.
        /// </summary>
        public bool QueryOrdersFullDetails(out WebULMHostBaseErrorEnum error, out WebULMHostOrderInfo2[] retOrders, long employeeOrUserID, byte[] securityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs) {
            return base.Channel.QueryOrdersFullDetails(out error, out retOrders, employeeOrUserID, securityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs);
        }
        
        /// <summary>
        /// Asynchronous start with the same argument list, used by OnBeginQueryOrdersFullDetails.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryOrdersFullDetails(long employeeOrUserID, byte[] securityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryOrdersFullDetails(employeeOrUserID, securityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Completes the full-details query; retOrders receives WebULMHostOrderInfo2 records.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryOrdersFullDetails(out WebULMHostBaseErrorEnum error, out WebULMHostOrderInfo2[] retOrders, System.IAsyncResult result) {
            return base.Channel.EndQueryOrdersFullDetails(out error, out retOrders, result);
        }
        
        /// <summary>
        /// Unpacks nine positions in the order QueryOrdersFullDetailsAsync writes them; unboxing
        /// the long and enum slots throws on null.
        /// </summary>
        private System.IAsyncResult OnBeginQueryOrdersFullDetails(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            WebULMHostQueryLicenseTypeEnum type = ((WebULMHostQueryLicenseTypeEnum)(inValues[2]));
            string query = ((string)(inValues[3]));
            byte[] hostIDEncrypted = ((byte[])(inValues[4]));
            WebULMHostQueryLicenseFilterEnum filter = ((WebULMHostQueryLicenseFilterEnum)(inValues[5]));
            WebULMHostPoleEnum pole = ((WebULMHostPoleEnum)(inValues[6]));
            WebULMHostQueryLicenseActivationEnum activation = ((WebULMHostQueryLicenseActivationEnum)(inValues[7]));
            long[] productIDs = ((long[])(inValues[8]));
            return this.BeginQueryOrdersFullDetails(employeeOrUserID, securityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Three-element result: error, full order records, boolean.
        /// </summary>
        private object[] OnEndQueryOrdersFullDetails(System.IAsyncResult result) {
            WebULMHostBaseErrorEnum retValue_Error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            WebULMHostOrderInfo2[] retValue_retOrders = this.GetDefaultValueForInitialization<WebULMHostOrderInfo2[]>();
            bool retVal = this.EndQueryOrdersFullDetails(out retValue_Error, out retValue_retOrders, result);
            return new object[] {
                    retValue_Error,
                    retValue_retOrders,
                    retVal};
        }
        
        /// <summary>
        /// Raises queryOrdersFullDetailsCompleted when a handler is subscribed.
        /// </summary>
        private void OnQueryOrdersFullDetailsCompleted(object state) {
            if ((this.queryOrdersFullDetailsCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryOrdersFullDetailsCompleted(this, new QueryOrdersFullDetailsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState.
        /// </summary>
        public void QueryOrdersFullDetailsAsync(
                    long employeeOrUserID, 
                    byte[] securityToken, 
                    WebULMHostQueryLicenseTypeEnum type, 
                    string query, 
                    byte[] hostIDEncrypted, 
                    WebULMHostQueryLicenseFilterEnum filter, 
                    WebULMHostPoleEnum pole, 
                    WebULMHostQueryLicenseActivationEnum activation, 
                    long[] productIDs) {
            this.QueryOrdersFullDetailsAsync(employeeOrUserID, securityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, null);
        }
        
        /// <summary>
        /// Event-based start of QueryOrdersFullDetails.
        /// </summary>
        public void QueryOrdersFullDetailsAsync(
                    long employeeOrUserID, 
                    byte[] securityToken, 
                    WebULMHostQueryLicenseTypeEnum type, 
                    string query, 
                    byte[] hostIDEncrypted, 
                    WebULMHostQueryLicenseFilterEnum filter, 
                    WebULMHostPoleEnum pole, 
                    WebULMHostQueryLicenseActivationEnum activation, 
                    long[] productIDs, 
                    object userState) {
            if ((this.onBeginQueryOrdersFullDetailsDelegate == null)) {
                this.onBeginQueryOrdersFullDetailsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryOrdersFullDetails);
            }
            if ((this.onEndQueryOrdersFullDetailsDelegate == null)) {
                this.onEndQueryOrdersFullDetailsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryOrdersFullDetails);
            }
            if ((this.onQueryOrdersFullDetailsCompletedDelegate == null)) {
                this.onQueryOrdersFullDetailsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryOrdersFullDetailsCompleted);
            }
            // Positions must stay aligned with the reads in OnBeginQueryOrdersFullDetails, where
            // index 0 is unboxed as a long and index 8 cast to long[].
            base.InvokeAsync(this.onBeginQueryOrdersFullDetailsDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        type,
                        query,
                        hostIDEncrypted,
                        filter,
                        pole,
                        activation,
                        productIDs}, this.onEndQueryOrdersFullDetailsDelegate, this.onQueryOrdersFullDetailsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Counterpart of QueryOrders that takes userID and userSecurityToken with the same filter
        /// arguments and returns WebULMHostBaseOrderInfo2 records.
        /// </summary>
        public bool QueryOrdersForUser(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retBaseOrders, long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs) {
            return base.Channel.QueryOrdersForUser(out error, out retBaseOrders, userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs);
        }
        
        /// <summary>
        /// Asynchronous start of QueryOrdersForUser, used by OnBeginQueryOrdersForUser.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryOrdersForUser(long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryOrdersForUser(userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Completes QueryOrdersForUser with the IAsyncResult from the matching Begin call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryOrdersForUser(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retBaseOrders, System.IAsyncResult result) {
            return base.Channel.EndQueryOrdersForUser(out error, out retBaseOrders, result);
        }
        
        /// <summary>
        /// Unpacks nine positions in the order QueryOrdersForUserAsync writes them.
        /// </summary>
        private System.IAsyncResult OnBeginQueryOrdersForUser(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            WebULMHostQueryLicenseTypeEnum type = ((WebULMHostQueryLicenseTypeEnum)(inValues[2]));
            string query = ((string)(inValues[3]));
            byte[] hostIDEncrypted = ((byte[])(inValues[4]));
            WebULMHostQueryLicenseFilterEnum filter = ((WebULMHostQueryLicenseFilterEnum)(inValues[5]));
            WebULMHostPoleEnum pole = ((WebULMHostPoleEnum)(inValues[6]));
            WebULMHostQueryLicenseActivationEnum activation = ((WebULMHostQueryLicenseActivationEnum)(inValues[7]));
            long[] productIDs = ((long[])(inValues[8]));
            return this.BeginQueryOrdersForUser(userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Three-element result in the usual layout: error, summary order records, boolean.
        /// </summary>
        private object[] OnEndQueryOrdersForUser(System.IAsyncResult result) {
            WebULMHostBaseErrorEnum retValue_Error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            WebULMHostBaseOrderInfo2[] retValue_retBaseOrders = this.GetDefaultValueForInitialization<WebULMHostBaseOrderInfo2[]>();
            bool retVal = this.EndQueryOrdersForUser(out retValue_Error, out retValue_retBaseOrders, result);
            return new object[] {
                    retValue_Error,
                    retValue_retBaseOrders,
                    retVal};
        }
        
        /// <summary>
        /// Raises queryOrdersForUserCompleted when a handler is attached; otherwise the result is
        /// dropped.
        /// </summary>
        private void OnQueryOrdersForUserCompleted(object state) {
            if ((this.queryOrdersForUserCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryOrdersForUserCompleted(this, new QueryOrdersForUserCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that passes a null userState.
        /// </summary>
        public void QueryOrdersForUserAsync(
                    long userID, 
                    byte[] userSecurityToken, 
                    WebULMHostQueryLicenseTypeEnum type, 
                    string query, 
                    byte[] hostIDEncrypted, 
                    WebULMHostQueryLicenseFilterEnum filter, 
                    WebULMHostPoleEnum pole, 
                    WebULMHostQueryLicenseActivationEnum activation, 
                    long[] productIDs) {
            this.QueryOrdersForUserAsync(userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, null);
        }
        
        /// <summary>
        /// Event-based start of QueryOrdersForUser, caching its three delegates on first use.
        /// </summary>
        public void QueryOrdersForUserAsync(
                    long userID, 
                    byte[] userSecurityToken, 
                    WebULMHostQueryLicenseTypeEnum type, 
                    string query, 
                    byte[] hostIDEncrypted, 
                    WebULMHostQueryLicenseFilterEnum filter, 
                    WebULMHostPoleEnum pole, 
                    WebULMHostQueryLicenseActivationEnum activation, 
                    long[] productIDs, 
                    object userState) {
            if ((this.onBeginQueryOrdersForUserDelegate == null)) {
                this.onBeginQueryOrdersForUserDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryOrdersForUser);
            }
            if ((this.onEndQueryOrdersForUserDelegate == null)) {
                this.onEndQueryOrdersForUserDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryOrdersForUser);
            }
            if ((this.onQueryOrdersForUserCompletedDelegate == null)) {
                this.onQueryOrdersForUserCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryOrdersForUserCompleted);
            }
            // Positions here must match OnBeginQueryOrdersForUser, userID first and productIDs
            // last.
            base.InvokeAsync(this.onBeginQueryOrdersForUserDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        type,
                        query,
                        hostIDEncrypted,
                        filter,
                        pole,
                        activation,
                        productIDs}, this.onEndQueryOrdersForUserDelegate, this.onQueryOrdersForUserCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Invokes the separate QueryOrdersUser operation on the channel, not QueryOrdersForUser,
        /// although parameters and result type match.
        /// </summary>
        public bool QueryOrdersUser(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retBaseOrders, long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs) {
            return base.Channel.QueryOrdersUser(out error, out retBaseOrders, userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs);
        }
        
        /// <summary>
        /// Advanced-hidden asynchronous start of QueryOrdersUser.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryOrdersUser(long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryOrdersUser(userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Completes QueryOrdersUser with the IAsyncResult returned by BeginQueryOrdersUser; the
        /// out values are filled only after it returns.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryOrdersUser(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retBaseOrders, System.IAsyncResult result) {
            return base.Channel.EndQueryOrdersUser(out error, out retBaseOrders, result);
        }
    }
}
