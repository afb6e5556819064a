/*
 * Passes customer, user and product-line operations of a WCF service contract to the channel that
 * ClientBase creates, offering three calling styles per operation. The synchronous method and the
 * Begin/End pair hand their arguments straight to base.Channel. The event-based style works
 * differently: it packs the arguments into an object array and lets ClientBase.InvokeAsync call a
 * private OnBegin adapter and then an OnEnd adapter. After that it raises the operation's
 * Completed event through a cached SendOrPostCallback. The three delegates for each operation are
 * created on first use and stored in instance fields, so later calls on the same client reuse
 * them.
 */
namespace WebULMConfig.WebULMHost {
    
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        /// <summary>
        /// Starts the user-infos query in the event-based style. It returns at once, and the
        /// results arrive later through the completion delegate instead of through a return value.
        /// </summary>
        public void QueryUserInfosAsync(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryUserInfosDetails details, object userState) {
            // Each delegate is created only while its field is still null, so the first call
            // builds it and every later call reuses the same instance. Because the fields are per
            // instance, each client object builds its own set.
            if ((this.onBeginQueryUserInfosDelegate == null)) {
                this.onBeginQueryUserInfosDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryUserInfos);
            }
            if ((this.onEndQueryUserInfosDelegate == null)) {
                this.onEndQueryUserInfosDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryUserInfos);
            }
            if ((this.onQueryUserInfosCompletedDelegate == null)) {
                this.onQueryUserInfosCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryUserInfosCompleted);
            }
            // OnBeginQueryUserInfos must read inValues in the order employeeID,
            // employeeSecurityToken, details. ClientBase passes userState unchanged to the
            // completion event, which lets a caller match overlapping calls to their results.
            base.InvokeAsync(this.onBeginQueryUserInfosDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        details}, this.onEndQueryUserInfosDelegate, this.onQueryUserInfosCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocks until the service answers. The bool and both out values are taken as they come
        /// from the channel, so their meaning is set by the service contract, not by this class.
        /// </summary>
        public bool QueryCustomerInfo(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo retCustomerInfo, long employeeOrUserID, byte[] securityToken, long customerID) {
            return base.Channel.QueryCustomerInfo(out error, out retCustomerInfo, employeeOrUserID, securityToken, customerID);
        }
        
        /// <summary>
        /// Starts the call in the IAsyncResult pattern. The returned object must later go to
        /// EndQueryCustomerInfo to collect the results, and callback runs once the channel
        /// finishes; the attribute only hides the method from editor member lists in some settings.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryCustomerInfo(long employeeOrUserID, byte[] securityToken, long customerID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryCustomerInfo(employeeOrUserID, securityToken, customerID, callback, asyncState);
        }
        
        /// <summary>
        /// Collects the outcome of a call begun by BeginQueryCustomerInfo. The out values are
        /// filled here, not at Begin, and a failure of the remote call surfaces when this End
        /// method runs.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryCustomerInfo(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo retCustomerInfo, System.IAsyncResult result) {
            return base.Channel.EndQueryCustomerInfo(out error, out retCustomerInfo, result);
        }
        
        /// <summary>
        /// ClientBase.InvokeAsync calls this adapter with the array built in
        /// QueryCustomerInfoAsync. It unboxes positions 0 to 2, so these indexes and that array's
        /// order must stay in step; for example, {7L, token, 42L} becomes employeeOrUserID 7 and
        /// customerID 42.
        /// </summary>
        private System.IAsyncResult OnBeginQueryCustomerInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Unboxing to long needs the boxed value to be exactly a long. The Async method boxes
            // long parameters, so the types match.
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            long customerID = ((long)(inValues[2]));
            return this.BeginQueryCustomerInfo(employeeOrUserID, securityToken, customerID, callback, asyncState);
        }
        
        /// <summary>
        /// Runs after the channel signals completion. It turns the End call's out parameters and
        /// return value into one object array, which ClientBase then delivers to the completion
        /// callback as e.Results.
        /// </summary>
        private object[] OnEndQueryCustomerInfo(System.IAsyncResult result) {
            // GetDefaultValueForInitialization yields default(T) for each local, and
            // EndQueryCustomerInfo overwrites both through its out parameters before the array is
            // built.
            WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostCustomerInfo retCustomerInfo = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostCustomerInfo>();
            bool retVal = this.EndQueryCustomerInfo(out error, out retCustomerInfo, result);
            // The results are ordered error at 0, retCustomerInfo at 1, retVal at 2.
            // QueryCustomerInfoCompletedEventArgs receives this array unchanged through e.Results,
            // so this order must match how the results are read from it.
            return new object[] {
                    error,
                    retCustomerInfo,
                    retVal};
        }
        
        /// <summary>
        /// ClientBase posts this callback through the synchronization context captured when the
        /// call started, so in a UI application handlers normally run on the thread that called the
        /// Async method. With no subscriber it does nothing, and the results are dropped.
        /// </summary>
        private void OnQueryCustomerInfoCompleted(object state) {
            if ((this.QueryCustomerInfoCompleted != null)) {
                // The state object is the InvokeAsyncCompletedEventArgs that ClientBase builds;
                // its Results, Error, Cancelled and UserState are copied into the operation's own
                // event args.
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryCustomerInfoCompleted(this, new QueryCustomerInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Passes null as userState, so handlers cannot use that value to tell overlapping calls on
        /// this client apart.
        /// </summary>
        public void QueryCustomerInfoAsync(long employeeOrUserID, byte[] securityToken, long customerID) {
            this.QueryCustomerInfoAsync(employeeOrUserID, securityToken, customerID, null);
        }
        
        /// <summary>
        /// Event-based entry point: it caches the three adapters, then queues the call, and
        /// completion is reported through QueryCustomerInfoCompleted.
        /// </summary>
        public void QueryCustomerInfoAsync(long employeeOrUserID, byte[] securityToken, long customerID, object userState) {
            // On the first call each field is null and gets its delegate; on later calls the
            // stored delegate is reused as is.
            if ((this.onBeginQueryCustomerInfoDelegate == null)) {
                this.onBeginQueryCustomerInfoDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryCustomerInfo);
            }
            if ((this.onEndQueryCustomerInfoDelegate == null)) {
                this.onEndQueryCustomerInfoDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryCustomerInfo);
            }
            if ((this.onQueryCustomerInfoCompletedDelegate == null)) {
                this.onQueryCustomerInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryCustomerInfoCompleted);
            }
            // OnBeginQueryCustomerInfo reads slot 0 as employeeOrUserID, slot 1 as securityToken
            // and slot 2 as customerID, so the order here must stay the same.
            base.InvokeAsync(this.onBeginQueryCustomerInfoDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        customerID}, this.onEndQueryCustomerInfoDelegate, this.onQueryCustomerInfoCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Besides the error and the bool, this returns a details object and an array of customer
        /// infos. The details argument is sent as given, and both returned values come from the
        /// channel unchanged.
        /// </summary>
        public bool QueryCustomerInfos2(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails retQueryCustomerInfosDetails, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo[] retCustomerInfos, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails details) {
            return base.Channel.QueryCustomerInfos2(out error, out retQueryCustomerInfosDetails, out retCustomerInfos, employeeID, employeeSecurityToken, details);
        }
        
        /// <summary>
        /// Begins the QueryCustomerInfos2 call in the IAsyncResult pattern; its results come only
        /// from EndQueryCustomerInfos2 with the returned IAsyncResult.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryCustomerInfos2(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails details, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryCustomerInfos2(employeeID, employeeSecurityToken, details, callback, asyncState);
        }
        
        /// <summary>
        /// Fills all three out values from the completed call, and any remote failure is raised
        /// here rather than at Begin.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryCustomerInfos2(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails retQueryCustomerInfosDetails, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo[] retCustomerInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryCustomerInfos2(out error, out retQueryCustomerInfosDetails, out retCustomerInfos, result);
        }
        
        /// <summary>
        /// Reads three slots: long, byte array, then the details object. A null in slot 1 or slot 2
        /// casts to null without error and is forwarded to BeginQueryCustomerInfos2 unchanged.
        /// </summary>
        private System.IAsyncResult OnBeginQueryCustomerInfos2(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails details = ((WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails)(inValues[2]));
            return this.BeginQueryCustomerInfos2(employeeID, employeeSecurityToken, details, callback, asyncState);
        }
        
        /// <summary>
        /// Collects four results from the channel into one array for ClientBase.
        /// </summary>
        private object[] OnEndQueryCustomerInfos2(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails retQueryCustomerInfosDetails = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails>();
            // The array type also starts at default, which is null, until EndQueryCustomerInfos2
            // assigns it.
            WebULMConfig.WebULMHost.WebULMHostCustomerInfo[] retCustomerInfos = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostCustomerInfo[]>();
            bool retVal = this.EndQueryCustomerInfos2(out error, out retQueryCustomerInfosDetails, out retCustomerInfos, result);
            // The order is error 0, retQueryCustomerInfosDetails 1, retCustomerInfos 2, retVal 3.
            // In every OnEnd method of this class retVal comes last, so its index equals the
            // operation's number of out parameters, here 3.
            return new object[] {
                    error,
                    retQueryCustomerInfosDetails,
                    retCustomerInfos,
                    retVal};
        }
        
        /// <summary>
        /// Raises QueryCustomerInfos2Completed only when a handler is attached; e.Error and
        /// e.Cancelled are passed along, so handlers must check them before reading results.
        /// </summary>
        private void OnQueryCustomerInfos2Completed(object state) {
            if ((this.QueryCustomerInfos2Completed != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryCustomerInfos2Completed(this, new QueryCustomerInfos2CompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with no userState; it forwards null as the state.
        /// </summary>
        public void QueryCustomerInfos2Async(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails details) {
            this.QueryCustomerInfos2Async(employeeID, employeeSecurityToken, details, null);
        }
        
        /// <summary>
        /// Caches the adapters on first use and hands the boxed arguments to
        /// ClientBase.InvokeAsync, which runs Begin, then End, then the completion callback.
        /// </summary>
        public void QueryCustomerInfos2Async(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails details, object userState) {
            if ((this.onBeginQueryCustomerInfos2Delegate == null)) {
                this.onBeginQueryCustomerInfos2Delegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryCustomerInfos2);
            }
            if ((this.onEndQueryCustomerInfos2Delegate == null)) {
                this.onEndQueryCustomerInfos2Delegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryCustomerInfos2);
            }
            if ((this.onQueryCustomerInfos2CompletedDelegate == null)) {
                this.onQueryCustomerInfos2CompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryCustomerInfos2Completed);
            }
            // The slot order employeeID, employeeSecurityToken, details matches the indexes read
            // in OnBeginQueryCustomerInfos2.
            base.InvokeAsync(this.onBeginQueryCustomerInfos2Delegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        details}, this.onEndQueryCustomerInfos2Delegate, this.onQueryCustomerInfos2CompletedDelegate, userState);
        }
        
        /// <summary>
        /// Returns the allowed products as an array of product infos, with a separate error enum.
        /// orderTypes is sent as given, and an empty or null array is not handled differently in
        /// this class.
        /// </summary>
        public bool QueryCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, long employeeOrUserID, byte[] securityToken, long customerID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes) {
            return base.Channel.QueryCustomerAllowedProducts(out error, out retProductInfos, employeeOrUserID, securityToken, customerID, orderTypes);
        }
        
        /// <summary>
        /// Begins QueryCustomerAllowedProducts in the IAsyncResult pattern; pair it with
        /// EndQueryCustomerAllowedProducts to read the error and the product array.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryCustomerAllowedProducts(long employeeOrUserID, byte[] securityToken, long customerID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryCustomerAllowedProducts(employeeOrUserID, securityToken, customerID, orderTypes, callback, asyncState);
        }
        
        /// <summary>
        /// Ends the call and fills the error and retProductInfos from the channel.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryCustomerAllowedProducts(out error, out retProductInfos, result);
        }
        
        /// <summary>
        /// Unpacks four slots. For example, {3L, token, 42L, types} becomes employeeOrUserID 3,
        /// customerID 42 and orderTypes types; a null orderTypes array stays null.
        /// </summary>
        private System.IAsyncResult OnBeginQueryCustomerAllowedProducts(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            long customerID = ((long)(inValues[2]));
            WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes = ((WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[])(inValues[3]));
            return this.BeginQueryCustomerAllowedProducts(employeeOrUserID, securityToken, customerID, orderTypes, callback, asyncState);
        }
        
        /// <summary>
        /// Packs two out values and the bool into the results array.
        /// </summary>
        private object[] OnEndQueryCustomerAllowedProducts(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostProductInfo2[]>();
            bool retVal = this.EndQueryCustomerAllowedProducts(out error, out retProductInfos, result);
            // The order is error 0, retProductInfos 1, retVal 2, matching the order of the out
            // parameters of EndQueryCustomerAllowedProducts.
            return new object[] {
                    error,
                    retProductInfos,
                    retVal};
        }
        
        /// <summary>
        /// Converts ClientBase's generic completion args into
        /// QueryCustomerAllowedProductsCompletedEventArgs and raises the event when someone
        /// subscribes.
        /// </summary>
        private void OnQueryCustomerAllowedProductsCompleted(object state) {
            if ((this.QueryCustomerAllowedProductsCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryCustomerAllowedProductsCompleted(this, new QueryCustomerAllowedProductsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards to the five-argument overload with a null userState.
        /// </summary>
        public void QueryCustomerAllowedProductsAsync(long employeeOrUserID, byte[] securityToken, long customerID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes) {
            this.QueryCustomerAllowedProductsAsync(employeeOrUserID, securityToken, customerID, orderTypes, null);
        }
        
        /// <summary>
        /// The three adapter fields for this operation are set once and then reused, just as in the
        /// other Async methods of this class.
        /// </summary>
        public void QueryCustomerAllowedProductsAsync(long employeeOrUserID, byte[] securityToken, long customerID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes, object userState) {
            if ((this.onBeginQueryCustomerAllowedProductsDelegate == null)) {
                this.onBeginQueryCustomerAllowedProductsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryCustomerAllowedProducts);
            }
            if ((this.onEndQueryCustomerAllowedProductsDelegate == null)) {
                this.onEndQueryCustomerAllowedProductsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryCustomerAllowedProducts);
            }
            if ((this.onQueryCustomerAllowedProductsCompletedDelegate == null)) {
                this.onQueryCustomerAllowedProductsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryCustomerAllowedProductsCompleted);
            }
            // Four slots in the order employeeOrUserID, securityToken, customerID, orderTypes,
            // which is the order OnBeginQueryCustomerAllowedProducts reads.
            base.InvokeAsync(this.onBeginQueryCustomerAllowedProductsDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        customerID,
                        orderTypes}, this.onEndQueryCustomerAllowedProductsDelegate, this.onQueryCustomerAllowedProductsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Sends the full list of allowed product IDs for one customer. The only result besides the
        /// bool is the error enum, because no product data comes back.
        /// </summary>
        public bool UpdateCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, long employeeID, byte[] employeeSecurityToken, long customerID, long[] allowedProductIDs) {
            return base.Channel.UpdateCustomerAllowedProducts(out error, employeeID, employeeSecurityToken, customerID, allowedProductIDs);
        }
        
        /// <summary>
        /// Begins the update in the IAsyncResult pattern; the outcome is available only from
        /// EndUpdateCustomerAllowedProducts.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateCustomerAllowedProducts(long employeeID, byte[] employeeSecurityToken, long customerID, long[] allowedProductIDs, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUpdateCustomerAllowedProducts(employeeID, employeeSecurityToken, customerID, allowedProductIDs, callback, asyncState);
        }
        
        /// <summary>
        /// Returns the bool and the error once the update call has completed on the channel.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndUpdateCustomerAllowedProducts(out error, result);
        }
        
        /// <summary>
        /// Slot 3 is cast to long[], so it must hold a long array or null; an int array there would
        /// make the cast throw.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateCustomerAllowedProducts(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long customerID = ((long)(inValues[2]));
            long[] allowedProductIDs = ((long[])(inValues[3]));
            return this.BeginUpdateCustomerAllowedProducts(employeeID, employeeSecurityToken, customerID, allowedProductIDs, callback, asyncState);
        }
        
        /// <summary>
        /// The update has only one out value, so the results array is short.
        /// </summary>
        private object[] OnEndUpdateCustomerAllowedProducts(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum>();
            bool retVal = this.EndUpdateCustomerAllowedProducts(out error, result);
            // Two results: error at index 0, retVal at index 1.
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises UpdateCustomerAllowedProductsCompleted with the two-element results array,
        /// together with any error or cancellation flag.
        /// </summary>
        private void OnUpdateCustomerAllowedProductsCompleted(object state) {
            if ((this.UpdateCustomerAllowedProductsCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.UpdateCustomerAllowedProductsCompleted(this, new UpdateCustomerAllowedProductsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Starts the update without a userState.
        /// </summary>
        public void UpdateCustomerAllowedProductsAsync(long employeeID, byte[] employeeSecurityToken, long customerID, long[] allowedProductIDs) {
            this.UpdateCustomerAllowedProductsAsync(employeeID, employeeSecurityToken, customerID, allowedProductIDs, null);
        }
        
        /// <summary>
        /// Lazily builds and caches the three adapters, then queues the call through
        /// ClientBase.InvokeAsync.
        /// </summary>
        public void UpdateCustomerAllowedProductsAsync(long employeeID, byte[] employeeSecurityToken, long customerID, long[] allowedProductIDs, object userState) {
            if ((this.onBeginUpdateCustomerAllowedProductsDelegate == null)) {
                this.onBeginUpdateCustomerAllowedProductsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateCustomerAllowedProducts);
            }
            if ((this.onEndUpdateCustomerAllowedProductsDelegate == null)) {
                this.onEndUpdateCustomerAllowedProductsDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndUpdateCustomerAllowedProducts);
            }
            if ((this.onUpdateCustomerAllowedProductsCompletedDelegate == null)) {
                this.onUpdateCustomerAllowedProductsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateCustomerAllowedProductsCompleted);
            }
            // The order employeeID, employeeSecurityToken, customerID, allowedProductIDs matches
            // the slots unpacked in OnBeginUpdateCustomerAllowedProducts.
            base.InvokeAsync(this.onBeginUpdateCustomerAllowedProductsDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        customerID,
                        allowedProductIDs}, this.onEndUpdateCustomerAllowedProductsDelegate, this.onUpdateCustomerAllowedProductsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Takes a license name and returns three arrays: company names, e-mail addresses and
        /// license counts. The client passes them through as separate arrays without combining
        /// them.
        /// </summary>
        public bool QueryCustomersUsingLicense(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retCompanyNames, out string[] retEmailAddresses, out int[] retNumLicenses, long employeeID, byte[] employeeSecurityToken, string licenseName) {
            return base.Channel.QueryCustomersUsingLicense(out error, out retCompanyNames, out retEmailAddresses, out retNumLicenses, employeeID, employeeSecurityToken, licenseName);
        }
        
        /// <summary>
        /// Begins the license lookup in the IAsyncResult pattern; the three arrays come back only
        /// from EndQueryCustomersUsingLicense.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryCustomersUsingLicense(long employeeID, byte[] employeeSecurityToken, string licenseName, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryCustomersUsingLicense(employeeID, employeeSecurityToken, licenseName, callback, asyncState);
        }
        
        /// <summary>
        /// Fills the error and all three arrays from the completed channel call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryCustomersUsingLicense(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retCompanyNames, out string[] retEmailAddresses, out int[] retNumLicenses, System.IAsyncResult result) {
            return base.Channel.EndQueryCustomersUsingLicense(out error, out retCompanyNames, out retEmailAddresses, out retNumLicenses, result);
        }
        
        /// <summary>
        /// Slot 2 is cast to string, so a null licenseName arrives at
        /// BeginQueryCustomersUsingLicense as null.
        /// </summary>
        private System.IAsyncResult OnBeginQueryCustomersUsingLicense(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            string licenseName = ((string)(inValues[2]));
            return this.BeginQueryCustomersUsingLicense(employeeID, employeeSecurityToken, licenseName, callback, asyncState);
        }
        
        /// <summary>
        /// Gathers four out values plus the bool, the largest results array in this class.
        /// </summary>
        private object[] OnEndQueryCustomersUsingLicense(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum>();
            string[] retCompanyNames = base.GetDefaultValueForInitialization<string[]>();
            string[] retEmailAddresses = base.GetDefaultValueForInitialization<string[]>();
            // default for int[] is null, and EndQueryCustomersUsingLicense replaces it.
            int[] retNumLicenses = base.GetDefaultValueForInitialization<int[]>();
            bool retVal = this.EndQueryCustomersUsingLicense(out error, out retCompanyNames, out retEmailAddresses, out retNumLicenses, result);
            // Five results: error 0, retCompanyNames 1, retEmailAddresses 2, retNumLicenses 3,
            // retVal 4. Both string arrays share a type, so swapping them would still compile.
            return new object[] {
                    error,
                    retCompanyNames,
                    retEmailAddresses,
                    retNumLicenses,
                    retVal};
        }
        
        /// <summary>
        /// Raises QueryCustomersUsingLicenseCompleted when subscribed; otherwise the five results
        /// are dropped.
        /// </summary>
        private void OnQueryCustomersUsingLicenseCompleted(object state) {
            if ((this.QueryCustomersUsingLicenseCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryCustomersUsingLicenseCompleted(this, new QueryCustomersUsingLicenseCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryCustomersUsingLicenseAsync(long employeeID, byte[] employeeSecurityToken, string licenseName) {
            this.QueryCustomersUsingLicenseAsync(employeeID, employeeSecurityToken, licenseName, null);
        }
        
        /// <summary>
        /// Caches the adapters on the first call, then starts the lookup in the event-based style.
        /// </summary>
        public void QueryCustomersUsingLicenseAsync(long employeeID, byte[] employeeSecurityToken, string licenseName, object userState) {
            if ((this.onBeginQueryCustomersUsingLicenseDelegate == null)) {
                this.onBeginQueryCustomersUsingLicenseDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryCustomersUsingLicense);
            }
            if ((this.onEndQueryCustomersUsingLicenseDelegate == null)) {
                this.onEndQueryCustomersUsingLicenseDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryCustomersUsingLicense);
            }
            if ((this.onQueryCustomersUsingLicenseCompletedDelegate == null)) {
                this.onQueryCustomersUsingLicenseCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryCustomersUsingLicenseCompleted);
            }
            // Three slots, in the order employeeID, employeeSecurityToken, licenseName.
            base.InvokeAsync(this.onBeginQueryCustomersUsingLicenseDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        licenseName}, this.onEndQueryCustomersUsingLicenseDelegate, this.onQueryCustomersUsingLicenseCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Takes only the employee credentials and no filter, and returns an array of user infos
        /// with the error enum.
        /// </summary>
        public bool QueryUsersInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo[] retUserInfos, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.QueryUsersInfo(out error, out retUserInfos, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Begins QueryUsersInfo in the IAsyncResult pattern; collect the results with
        /// EndQueryUsersInfo.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryUsersInfo(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryUsersInfo(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Ends the call and fills the error and retUserInfos.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryUsersInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo[] retUserInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryUsersInfo(out error, out retUserInfos, result);
        }
        
        /// <summary>
        /// Only two slots are read here: slot 0 as the long ID and slot 1 as the token.
        /// </summary>
        private System.IAsyncResult OnBeginQueryUsersInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            return this.BeginQueryUsersInfo(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Packs the error, the user-info array and the bool in that order.
        /// </summary>
        private object[] OnEndQueryUsersInfo(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostUserInfo[] retUserInfos = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostUserInfo[]>();
            bool retVal = this.EndQueryUsersInfo(out error, out retUserInfos, result);
            // The order is error 0, retUserInfos 1, retVal 2.
            return new object[] {
                    error,
                    retUserInfos,
                    retVal};
        }
        
        /// <summary>
        /// Raises QueryUsersInfoCompleted with the copied results, error, cancellation flag and
        /// user state.
        /// </summary>
        private void OnQueryUsersInfoCompleted(object state) {
            if ((this.QueryUsersInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryUsersInfoCompleted(this, new QueryUsersInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState.
        /// </summary>
        public void QueryUsersInfoAsync(long employeeID, byte[] employeeSecurityToken) {
            this.QueryUsersInfoAsync(employeeID, employeeSecurityToken, null);
        }
        
        /// <summary>
        /// Sets up the cached adapters and starts QueryUsersInfo in the event-based style.
        /// </summary>
        public void QueryUsersInfoAsync(long employeeID, byte[] employeeSecurityToken, object userState) {
            if ((this.onBeginQueryUsersInfoDelegate == null)) {
                this.onBeginQueryUsersInfoDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginQueryUsersInfo);
            }
            if ((this.onEndQueryUsersInfoDelegate == null)) {
                this.onEndQueryUsersInfoDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndQueryUsersInfo);
            }
            if ((this.onQueryUsersInfoCompletedDelegate == null)) {
                this.onQueryUsersInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryUsersInfoCompleted);
            }
            // The array holds just the two inputs, in the order OnBeginQueryUsersInfo reads them.
            base.InvokeAsync(this.onBeginQueryUsersInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken}, this.onEndQueryUsersInfoDelegate, this.onQueryUsersInfoCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Creates a product line and returns its new ID through retProductLineID. Besides the
        /// credentials, it takes three plain strings.
        /// </summary>
        public bool AddProductLine(out WebULMConfig.WebULMHost.WebULMHostAddProductLineErrorEnum error, out long retProductLineID, long employeeID, byte[] employeeSecurityToken, string name, string description, string supportEmail) {
            return base.Channel.AddProductLine(out error, out retProductLineID, employeeID, employeeSecurityToken, name, description, supportEmail);
        }
        
        /// <summary>
        /// Begins AddProductLine in the IAsyncResult pattern; the new ID is available only after
        /// EndAddProductLine.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddProductLine(long employeeID, byte[] employeeSecurityToken, string name, string description, string supportEmail, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddProductLine(employeeID, employeeSecurityToken, name, description, supportEmail, callback, asyncState);
        }
        
        /// <summary>
        /// Gets the error and the new product-line ID from the completed call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddProductLine(out WebULMConfig.WebULMHost.WebULMHostAddProductLineErrorEnum error, out long retProductLineID, System.IAsyncResult result) {
            return base.Channel.EndAddProductLine(out error, out retProductLineID, result);
        }
        
        /// <summary>
        /// Slots 2, 3 and 4 are all strings, read as name, description, supportEmail. Swapping them
        /// in AddProductLineAsync would still compile and cast, yet it would send the values in the
        /// wrong roles.
        /// </summary>
        private System.IAsyncResult OnBeginAddProductLine(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            string name = ((string)(inValues[2]));
            string description = ((string)(inValues[3]));
            string supportEmail = ((string)(inValues[4]));
            return this.BeginAddProductLine(employeeID, employeeSecurityToken, name, description, supportEmail, callback, asyncState);
        }
        
        /// <summary>
        /// Packs the error, the new ID and the bool for the completion event.
        /// </summary>
        private object[] OnEndAddProductLine(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostAddProductLineErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostAddProductLineErrorEnum>();
            // GetDefaultValueForInitialization<long> yields 0 until EndAddProductLine assigns the
            // returned ID.
            long retProductLineID = base.GetDefaultValueForInitialization<long>();
            bool retVal = this.EndAddProductLine(out error, out retProductLineID, result);
            // The order is error 0, retProductLineID 1, retVal 2; the ID stays boxed as a long
            // inside the object array.
            return new object[] {
                    error,
                    retProductLineID,
                    retVal};
        }
        
        /// <summary>
        /// Raises AddProductLineCompleted when subscribed, passing on the boxed results.
        /// </summary>
        private void OnAddProductLineCompleted(object state) {
            if ((this.AddProductLineCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.AddProductLineCompleted(this, new AddProductLineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards to the six-argument overload with a null userState.
        /// </summary>
        public void AddProductLineAsync(long employeeID, byte[] employeeSecurityToken, string name, string description, string supportEmail) {
            this.AddProductLineAsync(employeeID, employeeSecurityToken, name, description, supportEmail, null);
        }
        
        /// <summary>
        /// Caches the three adapters for this operation, then queues the add through
        /// ClientBase.InvokeAsync.
        /// </summary>
        public void AddProductLineAsync(long employeeID, byte[] employeeSecurityToken, string name, string description, string supportEmail, object userState) {
            if ((this.onBeginAddProductLineDelegate == null)) {
                this.onBeginAddProductLineDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginAddProductLine);
            }
            if ((this.onEndAddProductLineDelegate == null)) {
                this.onEndAddProductLineDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndAddProductLine);
            }
            if ((this.onAddProductLineCompletedDelegate == null)) {
                this.onAddProductLineCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddProductLineCompleted);
            }
            // Five slots in the order employeeID, employeeSecurityToken, name, description,
            // supportEmail, which OnBeginAddProductLine reads by index.
            base.InvokeAsync(this.onBeginAddProductLineDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        name,
                        description,
                        supportEmail}, this.onEndAddProductLineDelegate, this.onAddProductLineCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Updates the description and support e-mail of an existing product line, picked by
        /// productLineID. The name is not a parameter, so this call cannot change it.
        /// </summary>
        public bool UpdateProductLineInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductLineInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, string description, string supportEmail) {
            return base.Channel.UpdateProductLineInfo(out error, employeeID, employeeSecurityToken, productLineID, description, supportEmail);
        }
        
        /// <summary>
        /// Begins UpdateProductLineInfo in the IAsyncResult pattern; the outcome comes only from
        /// EndUpdateProductLineInfo.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateProductLineInfo(long employeeID, byte[] employeeSecurityToken, long productLineID, string description, string supportEmail, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUpdateProductLineInfo(employeeID, employeeSecurityToken, productLineID, description, supportEmail, callback, asyncState);
        }
        
        /// <summary>
        /// Returns the bool and fills the error once the update has completed.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateProductLineInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductLineInfoErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndUpdateProductLineInfo(out error, result);
        }
        
        private System.IAsyncResult OnBeginUpdateProductLineInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            string description = ((string)(inValues[3]));
            string supportEmail = ((string)(inValues[4]));
            return this.BeginUpdateProductLineInfo(employeeID, employeeSecurityToken, productLineID, description, supportEmail, callback, asyncState);
        }
        
        /// <summary>
        /// Only the error and the bool come back from this update.
        /// </summary>
        private object[] OnEndUpdateProductLineInfo(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostUpdateProductLineInfoErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostUpdateProductLineInfoErrorEnum>();
            bool retVal = this.EndUpdateProductLineInfo(out error, result);
            // Two results: error at 0, retVal at 1.
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises UpdateProductLineInfoCompleted with the copied completion data when a handler is
        /// attached.
        /// </summary>
        private void OnUpdateProductLineInfoCompleted(object state) {
            if ((this.UpdateProductLineInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.UpdateProductLineInfoCompleted(this, new UpdateProductLineInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Starts the update with a null userState.
        /// </summary>
        public void UpdateProductLineInfoAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, string description, string supportEmail) {
            this.UpdateProductLineInfoAsync(employeeID, employeeSecurityToken, productLineID, description, supportEmail, null);
        }
        
        /// <summary>
        /// Builds the adapters once per client, then starts the update in the event-based style.
        /// </summary>
        public void UpdateProductLineInfoAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, string description, string supportEmail, object userState) {
            if ((this.onBeginUpdateProductLineInfoDelegate == null)) {
                this.onBeginUpdateProductLineInfoDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateProductLineInfo);
            }
            if ((this.onEndUpdateProductLineInfoDelegate == null)) {
                this.onEndUpdateProductLineInfoDelegate = new System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>.EndOperationDelegate(this.OnEndUpdateProductLineInfo);
            }
            if ((this.onUpdateProductLineInfoCompletedDelegate == null)) {
                this.onUpdateProductLineInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateProductLineInfoCompleted);
            }
            // The order employeeID, employeeSecurityToken, productLineID, description,
            // supportEmail matches the slots read in OnBeginUpdateProductLineInfo.
            base.InvokeAsync(this.onBeginUpdateProductLineInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productLineID,
                        description,
                        supportEmail}, this.onEndUpdateProductLineInfoDelegate, this.onUpdateProductLineInfoCompletedDelegate, userState);
        }
    }
}
