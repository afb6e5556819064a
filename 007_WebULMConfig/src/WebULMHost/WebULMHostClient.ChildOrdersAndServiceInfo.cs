/*
 * Passes requests about child orders, order attachments, order updates, mail routing, the country
 * list, diagnostic logs and help assets to the service channel that ClientBase supplies. Most
 * operations come in three forms: a blocking call, a Begin/End pair, and an event-based XAsync
 * method. The event-based path runs as a fixed chain. XAsync boxes its arguments into an object
 * array and hands three cached delegates to ClientBase.InvokeAsync. OnBeginX unboxes that array by
 * position and calls BeginX, OnEndX calls EndX and packs the out values and return value into a
 * result array, and OnXCompleted wraps that array in typed event args and raises the matching
 * event.
 */
namespace WebULMConfig.WebULMHost {
    
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        
        /// <summary>
        /// End step of the event-based QueryChildOrderInfos chain. InvokeAsync calls it once the
        /// Begin call completes. It turns the out parameters and the boolean result of
        /// EndQueryChildOrderInfos into one object array, because EndOperationDelegate can only
        /// return object[].
        /// </summary>
        private object[] OnEndQueryChildOrderInfos(System.IAsyncResult result) {
            // GetDefaultValueForInitialization<T> yields default(T), so the error starts at the
            // enum's zero value and the array starts as null. The End call below then assigns
            // both.
            WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostChildOrderInfo[] retChildOrderInfos = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostChildOrderInfo[]>();
            // If the remote call failed, EndQueryChildOrderInfos throws here. InvokeAsync catches
            // that exception and reports it through the completed event's Error instead of
            // Results.
            bool retVal = this.EndQueryChildOrderInfos(out error, out retChildOrderInfos, result);
            // The array order (error, child order infos, return value) is the order in which the
            // values reach e.Results in OnQueryChildOrderInfosCompleted. Reordering it changes
            // what index 0, 1 and 2 mean to whoever reads those results.
            return new object[] {
                    error,
                    retChildOrderInfos,
                    retVal};
        }
        
        /// <summary>
        /// Completion callback that InvokeAsync posts through the captured synchronization context,
        /// so subscribers run on the context that started the call (for example, a UI thread).
        /// </summary>
        private void OnQueryChildOrderInfosCompleted(object state) {
            // With no subscriber, the finished call's results and any error are dropped without
            // being raised.
            if ((this.queryChildOrderInfosCompleted != null)) {
                // InvokeAsync always passes an InvokeAsyncCompletedEventArgs as the state object,
                // so this cast matches the value that InvokeAsync supplies.
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                // The raw Results array, Error, Cancelled flag and caller's UserState are copied
                // unchanged into the operation-specific event args.
                this.queryChildOrderInfosCompleted(this, new QueryChildOrderInfosCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Convenience overload that passes a null userState, so handlers see UserState == null for
        /// calls started this way.
        /// </summary>
        public void QueryChildOrderInfosAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, bool deactivateds) {
            this.QueryChildOrderInfosAsync(employeeOrUserID, securityToken, parentOrderID, deactivateds, null);
        }
        
        /// <summary>
        /// Starts QueryChildOrderInfos without blocking and returns at once. The outcome arrives
        /// later through the queryChildOrderInfosCompleted event. userState is not interpreted
        /// here; it is handed back to the handler as e.UserState so the caller can tell concurrent
        /// calls apart.
        /// </summary>
        public void QueryChildOrderInfosAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, bool deactivateds, object userState) {
            // The three delegates are built on the first call only and stored in fields, so later
            // calls on this client reuse the same instances instead of allocating new ones.
            if ((this.onBeginQueryChildOrderInfosDelegate == null)) {
                this.onBeginQueryChildOrderInfosDelegate = new BeginOperationDelegate(this.OnBeginQueryChildOrderInfos);
            }
            if ((this.onEndQueryChildOrderInfosDelegate == null)) {
                this.onEndQueryChildOrderInfosDelegate = new EndOperationDelegate(this.OnEndQueryChildOrderInfos);
            }
            if ((this.onQueryChildOrderInfosCompletedDelegate == null)) {
                this.onQueryChildOrderInfosCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryChildOrderInfosCompleted);
            }
            // The argument order in this array must match the indices that
            // OnBeginQueryChildOrderInfos reads. For example, putting parentOrderID first would
            // make the begin step unbox a long as byte[] and throw InvalidCastException.
            base.InvokeAsync(this.onBeginQueryChildOrderInfosDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        parentOrderID,
                        deactivateds}, this.onEndQueryChildOrderInfosDelegate, this.onQueryChildOrderInfosCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call that returns only after the service replies. It fills the error code and
        /// the activated child order info through out parameters. Communication failures surface as
        /// exceptions from the channel rather than through the returned bool.
        /// </summary>
        public bool ActivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostChildOrderInfo retChildOrderInfo, long employeeOrUserID, byte[] securityToken, long parentOrderID, string optionalIntendedRecipientEmail) {
            return base.Channel.ActivateChildOrder(out error, out retChildOrderInfo, employeeOrUserID, securityToken, parentOrderID, optionalIntendedRecipientEmail);
        }
        
        /// <summary>
        /// EditorBrowsable(Advanced) hides this Begin/End pair from default IntelliSense listings,
        /// steering callers toward the blocking or event-based forms. Every BeginActivateChildOrder
        /// must be matched by one EndActivateChildOrder with the returned IAsyncResult to collect
        /// the outcome.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginActivateChildOrder(long employeeOrUserID, byte[] securityToken, long parentOrderID, string optionalIntendedRecipientEmail, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginActivateChildOrder(employeeOrUserID, securityToken, parentOrderID, optionalIntendedRecipientEmail, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndActivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostChildOrderInfo retChildOrderInfo, System.IAsyncResult result) {
            return base.Channel.EndActivateChildOrder(out error, out retChildOrderInfo, result);
        }
        
        /// <summary>
        /// Begin step that InvokeAsync calls with the array built in ActivateChildOrderAsync. Each
        /// index is unboxed to the type of the parameter at that position.
        /// </summary>
        private System.IAsyncResult OnBeginActivateChildOrder(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Unboxing needs the exact boxed type: index 0 was boxed from a long, so casting to
            // long succeeds, while casting it to int would throw InvalidCastException.
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            long parentOrderID = ((long)(inValues[2]));
            // A null email stays null after this cast, so an omitted optional recipient passes
            // through as null.
            string optionalIntendedRecipientEmail = ((string)(inValues[3]));
            return this.BeginActivateChildOrder(employeeOrUserID, securityToken, parentOrderID, optionalIntendedRecipientEmail, callback, asyncState);
        }
        
        /// <summary>
        /// Collects the activation outcome for the event path. The result array holds error, the
        /// single child order info, then the boolean return, in that order.
        /// </summary>
        private object[] OnEndActivateChildOrder(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostChildOrderInfo retChildOrderInfo = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostChildOrderInfo>();
            // Any exception thrown by the End call is caught by InvokeAsync and ends up in the
            // completed event's Error, so Results is not filled in that case.
            bool retVal = this.EndActivateChildOrder(out error, out retChildOrderInfo, result);
            return new object[] {
                    error,
                    retChildOrderInfo,
                    retVal};
        }
        
        /// <summary>
        /// Raises activateChildOrderCompleted on the context that started the call, wrapping the
        /// raw result array in ActivateChildOrderCompletedEventArgs.
        /// </summary>
        private void OnActivateChildOrderCompleted(object state) {
            if ((this.activateChildOrderCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.activateChildOrderCompleted(this, new ActivateChildOrderCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that starts the call with a null userState.
        /// </summary>
        public void ActivateChildOrderAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, string optionalIntendedRecipientEmail) {
            this.ActivateChildOrderAsync(employeeOrUserID, securityToken, parentOrderID, optionalIntendedRecipientEmail, null);
        }
        
        /// <summary>
        /// Event-based activation: it caches the begin, end and completion delegates on first use,
        /// then hands everything to InvokeAsync and returns before the service answers.
        /// </summary>
        public void ActivateChildOrderAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, string optionalIntendedRecipientEmail, object userState) {
            if ((this.onBeginActivateChildOrderDelegate == null)) {
                this.onBeginActivateChildOrderDelegate = new BeginOperationDelegate(this.OnBeginActivateChildOrder);
            }
            if ((this.onEndActivateChildOrderDelegate == null)) {
                this.onEndActivateChildOrderDelegate = new EndOperationDelegate(this.OnEndActivateChildOrder);
            }
            if ((this.onActivateChildOrderCompletedDelegate == null)) {
                this.onActivateChildOrderCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnActivateChildOrderCompleted);
            }
            // The four values are boxed in the order OnBeginActivateChildOrder reads them: indices
            // 0 through 3.
            base.InvokeAsync(this.onBeginActivateChildOrderDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        parentOrderID,
                        optionalIntendedRecipientEmail}, this.onEndActivateChildOrderDelegate, this.onActivateChildOrderCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call that reports only an error code through its out parameter, besides the
        /// boolean result. The disableReason argument is passed along unchanged whether enable is
        /// true or false.
        /// </summary>
        public bool EnableChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool enable, string disableReason) {
            return base.Channel.EnableChildOrder(out error, employeeOrUserID, securityToken, parentOrderID, childOrderID, enable, disableReason);
        }
        
        /// <summary>
        /// Advanced-only Begin half. The caller must later pass the returned IAsyncResult to
        /// EndEnableChildOrder to receive the error code.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginEnableChildOrder(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool enable, string disableReason, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginEnableChildOrder(employeeOrUserID, securityToken, parentOrderID, childOrderID, enable, disableReason, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndEnableChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndEnableChildOrder(out error, result);
        }
        
        /// <summary>
        /// Unpacks the six boxed arguments from EnableChildOrderAsync. Indices 0 through 5 must
        /// stay in step with that array.
        /// </summary>
        private System.IAsyncResult OnBeginEnableChildOrder(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            long parentOrderID = ((long)(inValues[2]));
            long childOrderID = ((long)(inValues[3]));
            // Index 4 was boxed from a bool, so it unboxes only as bool.
            bool enable = ((bool)(inValues[4]));
            string disableReason = ((string)(inValues[5]));
            // callback and asyncState come from InvokeAsync and are passed through, so completion
            // flows back into InvokeAsync's own handling rather than to the caller directly.
            return this.BeginEnableChildOrder(employeeOrUserID, securityToken, parentOrderID, childOrderID, enable, disableReason, callback, asyncState);
        }
        
        /// <summary>
        /// With no data out parameter, the result array here has two entries: error at index 0 and
        /// the boolean return at index 1.
        /// </summary>
        private object[] OnEndEnableChildOrder(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum>();
            // The enum starts at its zero value and is then overwritten by EndEnableChildOrder.
            bool retVal = this.EndEnableChildOrder(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises enableChildOrderCompleted only when a handler is attached; otherwise the outcome
        /// is discarded.
        /// </summary>
        private void OnEnableChildOrderCompleted(object state) {
            if ((this.enableChildOrderCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.enableChildOrderCompleted(this, new EnableChildOrderCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that passes a null userState.
        /// </summary>
        public void EnableChildOrderAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool enable, string disableReason) {
            this.EnableChildOrderAsync(employeeOrUserID, securityToken, parentOrderID, childOrderID, enable, disableReason, null);
        }
        
        /// <summary>
        /// Event-based enable or disable, following the same lazy-delegate and InvokeAsync pattern
        /// as the other XAsync methods.
        /// </summary>
        public void EnableChildOrderAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool enable, string disableReason, object userState) {
            if ((this.onBeginEnableChildOrderDelegate == null)) {
                this.onBeginEnableChildOrderDelegate = new BeginOperationDelegate(this.OnBeginEnableChildOrder);
            }
            if ((this.onEndEnableChildOrderDelegate == null)) {
                this.onEndEnableChildOrderDelegate = new EndOperationDelegate(this.OnEndEnableChildOrder);
            }
            if ((this.onEnableChildOrderCompletedDelegate == null)) {
                this.onEnableChildOrderCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnEnableChildOrderCompleted);
            }
            // Six values are boxed here. enable is boxed as bool and the two IDs as long, matching
            // the unboxing casts in OnBeginEnableChildOrder.
            base.InvokeAsync(this.onBeginEnableChildOrderDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        parentOrderID,
                        childOrderID,
                        enable,
                        disableReason}, this.onEndEnableChildOrderDelegate, this.onEnableChildOrderCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call whose disableOnly flag is forwarded unchanged. Only the error code and the
        /// boolean come back.
        /// </summary>
        public bool DeactivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool disableOnly) {
            return base.Channel.DeactivateChildOrder(out error, employeeOrUserID, securityToken, parentOrderID, childOrderID, disableOnly);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginDeactivateChildOrder(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool disableOnly, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDeactivateChildOrder(employeeOrUserID, securityToken, parentOrderID, childOrderID, disableOnly, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndDeactivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndDeactivateChildOrder(out error, result);
        }
        
        /// <summary>
        /// Unpacks the five arguments from DeactivateChildOrderAsync by position.
        /// </summary>
        private System.IAsyncResult OnBeginDeactivateChildOrder(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            long parentOrderID = ((long)(inValues[2]));
            long childOrderID = ((long)(inValues[3]));
            // disableOnly sits at index 4, right after childOrderID. Both sides must agree on that
            // position.
            bool disableOnly = ((bool)(inValues[4]));
            return this.BeginDeactivateChildOrder(employeeOrUserID, securityToken, parentOrderID, childOrderID, disableOnly, callback, asyncState);
        }
        
        /// <summary>
        /// Two-entry result array: error, then the boolean return.
        /// </summary>
        private object[] OnEndDeactivateChildOrder(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum>();
            bool retVal = this.EndDeactivateChildOrder(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Wraps the InvokeAsync results in DeactivateChildOrderCompletedEventArgs and raises
        /// deactivateChildOrderCompleted.
        /// </summary>
        private void OnDeactivateChildOrderCompleted(object state) {
            if ((this.deactivateChildOrderCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.deactivateChildOrderCompleted(this, new DeactivateChildOrderCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that passes a null userState.
        /// </summary>
        public void DeactivateChildOrderAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool disableOnly) {
            this.DeactivateChildOrderAsync(employeeOrUserID, securityToken, parentOrderID, childOrderID, disableOnly, null);
        }
        
        /// <summary>
        /// Event-based deactivation. Its delegate fields are created once and reused by later calls
        /// on this client.
        /// </summary>
        public void DeactivateChildOrderAsync(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool disableOnly, object userState) {
            if ((this.onBeginDeactivateChildOrderDelegate == null)) {
                this.onBeginDeactivateChildOrderDelegate = new BeginOperationDelegate(this.OnBeginDeactivateChildOrder);
            }
            if ((this.onEndDeactivateChildOrderDelegate == null)) {
                this.onEndDeactivateChildOrderDelegate = new EndOperationDelegate(this.OnEndDeactivateChildOrder);
            }
            if ((this.onDeactivateChildOrderCompletedDelegate == null)) {
                this.onDeactivateChildOrderCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDeactivateChildOrderCompleted);
            }
            // The order employeeOrUserID, securityToken, parentOrderID, childOrderID, disableOnly
            // must match indices 0 through 4 in OnBeginDeactivateChildOrder.
            base.InvokeAsync(this.onBeginDeactivateChildOrderDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        parentOrderID,
                        childOrderID,
                        disableOnly}, this.onEndDeactivateChildOrderDelegate, this.onDeactivateChildOrderCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking download. It returns the attachment bytes and its file name through separate
        /// out parameters, next to the error code and the boolean result.
        /// </summary>
        public bool DownloadOrderAttachment(out WebULMConfig.WebULMHost.WebULMHostDownloadOrderAttachmentErrorEnum error, out byte[] retOrderAttachment, out string retOrderAttachmentFileName, long employeeID, byte[] employeeSecurityToken, long orderAttachmentID) {
            return base.Channel.DownloadOrderAttachment(out error, out retOrderAttachment, out retOrderAttachmentFileName, employeeID, employeeSecurityToken, orderAttachmentID);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginDownloadOrderAttachment(long employeeID, byte[] employeeSecurityToken, long orderAttachmentID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDownloadOrderAttachment(employeeID, employeeSecurityToken, orderAttachmentID, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndDownloadOrderAttachment(out WebULMConfig.WebULMHost.WebULMHostDownloadOrderAttachmentErrorEnum error, out byte[] retOrderAttachment, out string retOrderAttachmentFileName, System.IAsyncResult result) {
            return base.Channel.EndDownloadOrderAttachment(out error, out retOrderAttachment, out retOrderAttachmentFileName, result);
        }
        
        /// <summary>
        /// Unpacks the three download arguments in the order DownloadOrderAttachmentAsync packed
        /// them.
        /// </summary>
        private System.IAsyncResult OnBeginDownloadOrderAttachment(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long orderAttachmentID = ((long)(inValues[2]));
            return this.BeginDownloadOrderAttachment(employeeID, employeeSecurityToken, orderAttachmentID, callback, asyncState);
        }
        
        /// <summary>
        /// Builds a four-entry result array for the download: error, attachment bytes, file name,
        /// return value.
        /// </summary>
        private object[] OnEndDownloadOrderAttachment(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostDownloadOrderAttachmentErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostDownloadOrderAttachmentErrorEnum>();
            // Both the byte array and the file name start as null, since default(T) for reference
            // types is null, until EndDownloadOrderAttachment assigns them.
            byte[] retOrderAttachment = this.GetDefaultValueForInitialization<byte[]>();
            string retOrderAttachmentFileName = this.GetDefaultValueForInitialization<string>();
            bool retVal = this.EndDownloadOrderAttachment(out error, out retOrderAttachment, out retOrderAttachmentFileName, result);
            // Index 1 carries the attachment bytes and index 2 the file name. Swapping them would
            // give readers of e.Results a string where they expect byte[].
            return new object[] {
                    error,
                    retOrderAttachment,
                    retOrderAttachmentFileName,
                    retVal};
        }
        
        /// <summary>
        /// Raises downloadOrderAttachmentCompleted with the four-entry result array wrapped in
        /// DownloadOrderAttachmentCompletedEventArgs.
        /// </summary>
        private void OnDownloadOrderAttachmentCompleted(object state) {
            if ((this.downloadOrderAttachmentCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.downloadOrderAttachmentCompleted(this, new DownloadOrderAttachmentCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void DownloadOrderAttachmentAsync(long employeeID, byte[] employeeSecurityToken, long orderAttachmentID) {
            this.DownloadOrderAttachmentAsync(employeeID, employeeSecurityToken, orderAttachmentID, null);
        }
        
        /// <summary>
        /// Event-based download: the attachment content arrives later in the completed event, not
        /// from this method.
        /// </summary>
        public void DownloadOrderAttachmentAsync(long employeeID, byte[] employeeSecurityToken, long orderAttachmentID, object userState) {
            if ((this.onBeginDownloadOrderAttachmentDelegate == null)) {
                this.onBeginDownloadOrderAttachmentDelegate = new BeginOperationDelegate(this.OnBeginDownloadOrderAttachment);
            }
            if ((this.onEndDownloadOrderAttachmentDelegate == null)) {
                this.onEndDownloadOrderAttachmentDelegate = new EndOperationDelegate(this.OnEndDownloadOrderAttachment);
            }
            if ((this.onDownloadOrderAttachmentCompletedDelegate == null)) {
                this.onDownloadOrderAttachmentCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDownloadOrderAttachmentCompleted);
            }
            // Three values are boxed in the order OnBeginDownloadOrderAttachment reads them.
            base.InvokeAsync(this.onBeginDownloadOrderAttachmentDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        orderAttachmentID}, this.onEndDownloadOrderAttachmentDelegate, this.onDownloadOrderAttachmentCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call that sends a WebULMHostOrderInfo2 together with a deleteIt flag. Both are
        /// forwarded as given, and only the error code and boolean come back.
        /// </summary>
        public bool UpdateOrderInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateOrderInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, bool deleteIt, WebULMConfig.WebULMHost.WebULMHostOrderInfo2 orderInfo) {
            return base.Channel.UpdateOrderInfo(out error, employeeID, employeeSecurityToken, deleteIt, orderInfo);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateOrderInfo(long employeeID, byte[] employeeSecurityToken, bool deleteIt, WebULMConfig.WebULMHost.WebULMHostOrderInfo2 orderInfo, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUpdateOrderInfo(employeeID, employeeSecurityToken, deleteIt, orderInfo, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateOrderInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateOrderInfoErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndUpdateOrderInfo(out error, result);
        }
        
        /// <summary>
        /// Unpacks the update arguments. The order object sits at index 3, after the bool deleteIt
        /// at index 2.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateOrderInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            bool deleteIt = ((bool)(inValues[2]));
            // A reference-type cast: a null orderInfo passes through as null instead of throwing.
            WebULMConfig.WebULMHost.WebULMHostOrderInfo2 orderInfo = ((WebULMConfig.WebULMHost.WebULMHostOrderInfo2)(inValues[3]));
            return this.BeginUpdateOrderInfo(employeeID, employeeSecurityToken, deleteIt, orderInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Two-entry result array: error, then the boolean return.
        /// </summary>
        private object[] OnEndUpdateOrderInfo(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostUpdateOrderInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostUpdateOrderInfoErrorEnum>();
            bool retVal = this.EndUpdateOrderInfo(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises updateOrderInfoCompleted if a handler is attached.
        /// </summary>
        private void OnUpdateOrderInfoCompleted(object state) {
            if ((this.updateOrderInfoCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.updateOrderInfoCompleted(this, new UpdateOrderInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void UpdateOrderInfoAsync(long employeeID, byte[] employeeSecurityToken, bool deleteIt, WebULMConfig.WebULMHost.WebULMHostOrderInfo2 orderInfo) {
            this.UpdateOrderInfoAsync(employeeID, employeeSecurityToken, deleteIt, orderInfo, null);
        }
        
        /// <summary>
        /// Event-based order update, using the same lazily cached delegates and InvokeAsync
        /// hand-off as the other XAsync methods.
        /// </summary>
        public void UpdateOrderInfoAsync(long employeeID, byte[] employeeSecurityToken, bool deleteIt, WebULMConfig.WebULMHost.WebULMHostOrderInfo2 orderInfo, object userState) {
            if ((this.onBeginUpdateOrderInfoDelegate == null)) {
                this.onBeginUpdateOrderInfoDelegate = new BeginOperationDelegate(this.OnBeginUpdateOrderInfo);
            }
            if ((this.onEndUpdateOrderInfoDelegate == null)) {
                this.onEndUpdateOrderInfoDelegate = new EndOperationDelegate(this.OnEndUpdateOrderInfo);
            }
            if ((this.onUpdateOrderInfoCompletedDelegate == null)) {
                this.onUpdateOrderInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateOrderInfoCompleted);
            }
            // The boxing order here (ID, token, deleteIt, orderInfo) is the index order
            // OnBeginUpdateOrderInfo relies on.
            base.InvokeAsync(this.onBeginUpdateOrderInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        deleteIt,
                        orderInfo}, this.onEndUpdateOrderInfoDelegate, this.onUpdateOrderInfoCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Parameterless blocking call that returns the mail routing infos array and an error code
        /// through out parameters.
        /// </summary>
        public bool GetMailRoutingInfos(out WebULMConfig.WebULMHost.WebULMHostGetMailRoutingInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostMailRoutingInfo[] retMailRoutingInfos) {
            return base.Channel.GetMailRoutingInfos(out error, out retMailRoutingInfos);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginGetMailRoutingInfos(System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetMailRoutingInfos(callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndGetMailRoutingInfos(out WebULMConfig.WebULMHost.WebULMHostGetMailRoutingInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostMailRoutingInfo[] retMailRoutingInfos, System.IAsyncResult result) {
            return base.Channel.EndGetMailRoutingInfos(out error, out retMailRoutingInfos, result);
        }
        
        /// <summary>
        /// The operation takes no arguments, so inValues is ignored. That is why
        /// GetMailRoutingInfosAsync can pass null for it.
        /// </summary>
        private System.IAsyncResult OnBeginGetMailRoutingInfos(object[] inValues, System.AsyncCallback callback, object asyncState) {
            return this.BeginGetMailRoutingInfos(callback, asyncState);
        }
        
        /// <summary>
        /// Result array: error, routing infos array, then the boolean return.
        /// </summary>
        private object[] OnEndGetMailRoutingInfos(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostGetMailRoutingInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostGetMailRoutingInfoErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostMailRoutingInfo[] retMailRoutingInfos = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostMailRoutingInfo[]>();
            bool retVal = this.EndGetMailRoutingInfos(out error, out retMailRoutingInfos, result);
            return new object[] {
                    error,
                    retMailRoutingInfos,
                    retVal};
        }
        
        /// <summary>
        /// Raises getMailRoutingInfosCompleted with the results that InvokeAsync collected.
        /// </summary>
        private void OnGetMailRoutingInfosCompleted(object state) {
            if ((this.getMailRoutingInfosCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.getMailRoutingInfosCompleted(this, new GetMailRoutingInfosCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that passes a null userState.
        /// </summary>
        public void GetMailRoutingInfosAsync() {
            this.GetMailRoutingInfosAsync(null);
        }
        
        /// <summary>
        /// Event-based form of GetMailRoutingInfos, with the same lazily cached delegates.
        /// </summary>
        public void GetMailRoutingInfosAsync(object userState) {
            if ((this.onBeginGetMailRoutingInfosDelegate == null)) {
                this.onBeginGetMailRoutingInfosDelegate = new BeginOperationDelegate(this.OnBeginGetMailRoutingInfos);
            }
            if ((this.onEndGetMailRoutingInfosDelegate == null)) {
                this.onEndGetMailRoutingInfosDelegate = new EndOperationDelegate(this.OnEndGetMailRoutingInfos);
            }
            if ((this.onGetMailRoutingInfosCompletedDelegate == null)) {
                this.onGetMailRoutingInfosCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetMailRoutingInfosCompleted);
            }
            // null is passed for inValues because OnBeginGetMailRoutingInfos never reads the
            // array.
            base.InvokeAsync(this.onBeginGetMailRoutingInfosDelegate, null, this.onEndGetMailRoutingInfosDelegate, this.onGetMailRoutingInfosCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call that returns the country names as a string array plus an error code.
        /// </summary>
        public bool GetCountriesList(out WebULMConfig.WebULMHost.WebULMHostCountriesAndPolesErrorEnum error, out string[] retCountries) {
            return base.Channel.GetCountriesList(out error, out retCountries);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginGetCountriesList(System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetCountriesList(callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndGetCountriesList(out WebULMConfig.WebULMHost.WebULMHostCountriesAndPolesErrorEnum error, out string[] retCountries, System.IAsyncResult result) {
            return base.Channel.EndGetCountriesList(out error, out retCountries, result);
        }
        
        /// <summary>
        /// No arguments are needed, so the inValues array, which is null here, is not touched.
        /// </summary>
        private System.IAsyncResult OnBeginGetCountriesList(object[] inValues, System.AsyncCallback callback, object asyncState) {
            return this.BeginGetCountriesList(callback, asyncState);
        }
        
        /// <summary>
        /// Result array: error, countries string array, then the boolean return.
        /// </summary>
        private object[] OnEndGetCountriesList(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostCountriesAndPolesErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostCountriesAndPolesErrorEnum>();
            string[] retCountries = this.GetDefaultValueForInitialization<string[]>();
            bool retVal = this.EndGetCountriesList(out error, out retCountries, result);
            return new object[] {
                    error,
                    retCountries,
                    retVal};
        }
        
        /// <summary>
        /// Raises getCountriesListCompleted only when a subscriber exists.
        /// </summary>
        private void OnGetCountriesListCompleted(object state) {
            if ((this.getCountriesListCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.getCountriesListCompleted(this, new GetCountriesListCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that passes a null userState.
        /// </summary>
        public void GetCountriesListAsync() {
            this.GetCountriesListAsync(null);
        }
        
        /// <summary>
        /// Event-based form of GetCountriesList, with delegates built on the first call and reused
        /// afterwards.
        /// </summary>
        public void GetCountriesListAsync(object userState) {
            if ((this.onBeginGetCountriesListDelegate == null)) {
                this.onBeginGetCountriesListDelegate = new BeginOperationDelegate(this.OnBeginGetCountriesList);
            }
            if ((this.onEndGetCountriesListDelegate == null)) {
                this.onEndGetCountriesListDelegate = new EndOperationDelegate(this.OnEndGetCountriesList);
            }
            if ((this.onGetCountriesListCompletedDelegate == null)) {
                this.onGetCountriesListCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetCountriesListCompleted);
            }
            // null inValues is used because the begin step takes no arguments from the array.
            base.InvokeAsync(this.onBeginGetCountriesListDelegate, null, this.onEndGetCountriesListDelegate, this.onGetCountriesListCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call that sends an encrypted byte payload along with the employee credentials
        /// and receives the log contents back as a string.
        /// </summary>
        public bool GetDiagnosticLogContents(out WebULMConfig.WebULMHost.WebULMHostGetDiagnosticLogContentsErrorEnum error, out string retLogContents, long employeeID, byte[] employeeSecurityToken, byte[] encryptedLogContents) {
            return base.Channel.GetDiagnosticLogContents(out error, out retLogContents, employeeID, employeeSecurityToken, encryptedLogContents);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginGetDiagnosticLogContents(long employeeID, byte[] employeeSecurityToken, byte[] encryptedLogContents, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetDiagnosticLogContents(employeeID, employeeSecurityToken, encryptedLogContents, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndGetDiagnosticLogContents(out WebULMConfig.WebULMHost.WebULMHostGetDiagnosticLogContentsErrorEnum error, out string retLogContents, System.IAsyncResult result) {
            return base.Channel.EndGetDiagnosticLogContents(out error, out retLogContents, result);
        }
        
        /// <summary>
        /// Unpacks the three diagnostic-log arguments. Indices 1 and 2 are both byte[], so swapping
        /// them in GetDiagnosticLogContentsAsync would not fail the cast. The token and the payload
        /// would silently trade places.
        /// </summary>
        private System.IAsyncResult OnBeginGetDiagnosticLogContents(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            byte[] encryptedLogContents = ((byte[])(inValues[2]));
            return this.BeginGetDiagnosticLogContents(employeeID, employeeSecurityToken, encryptedLogContents, callback, asyncState);
        }
        
        /// <summary>
        /// Result array: error, log contents string, then the boolean return.
        /// </summary>
        private object[] OnEndGetDiagnosticLogContents(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostGetDiagnosticLogContentsErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostGetDiagnosticLogContentsErrorEnum>();
            string retLogContents = this.GetDefaultValueForInitialization<string>();
            bool retVal = this.EndGetDiagnosticLogContents(out error, out retLogContents, result);
            return new object[] {
                    error,
                    retLogContents,
                    retVal};
        }
        
        /// <summary>
        /// Raises getDiagnosticLogContentsCompleted with the wrapped result array.
        /// </summary>
        private void OnGetDiagnosticLogContentsCompleted(object state) {
            if ((this.getDiagnosticLogContentsCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.getDiagnosticLogContentsCompleted(this, new GetDiagnosticLogContentsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that passes a null userState.
        /// </summary>
        public void GetDiagnosticLogContentsAsync(long employeeID, byte[] employeeSecurityToken, byte[] encryptedLogContents) {
            this.GetDiagnosticLogContentsAsync(employeeID, employeeSecurityToken, encryptedLogContents, null);
        }
        
        /// <summary>
        /// Event-based form of GetDiagnosticLogContents, following the same lazy-delegate and
        /// InvokeAsync pattern.
        /// </summary>
        public void GetDiagnosticLogContentsAsync(long employeeID, byte[] employeeSecurityToken, byte[] encryptedLogContents, object userState) {
            if ((this.onBeginGetDiagnosticLogContentsDelegate == null)) {
                this.onBeginGetDiagnosticLogContentsDelegate = new BeginOperationDelegate(this.OnBeginGetDiagnosticLogContents);
            }
            if ((this.onEndGetDiagnosticLogContentsDelegate == null)) {
                this.onEndGetDiagnosticLogContentsDelegate = new EndOperationDelegate(this.OnEndGetDiagnosticLogContents);
            }
            if ((this.onGetDiagnosticLogContentsCompletedDelegate == null)) {
                this.onGetDiagnosticLogContentsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetDiagnosticLogContentsCompleted);
            }
            // Order employeeID, employeeSecurityToken, encryptedLogContents matches indices 0
            // through 2 in the begin step.
            base.InvokeAsync(this.onBeginGetDiagnosticLogContentsDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        encryptedLogContents}, this.onEndGetDiagnosticLogContentsDelegate, this.onGetDiagnosticLogContentsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call with no error-code out parameter. The only outputs are the raw help-asset
        /// bytes and the boolean return, selected by the type argument.
        /// </summary>
        public bool EnumerateHelpAssets(out byte[] retAvailableHelpAssetsBytes, WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum type) {
            return base.Channel.EnumerateHelpAssets(out retAvailableHelpAssetsBytes, type);
        }
        
        /// <summary>
        /// Advanced-only Begin half of EnumerateHelpAssets. The type value and the callback state
        /// go straight to the channel, and the asset bytes become available only through the
        /// matching End call on the returned IAsyncResult.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginEnumerateHelpAssets(WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum type, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginEnumerateHelpAssets(type, callback, asyncState);
        }
    }
}
