/*
 * Client-side proxy calls for a remote service that updates user and customer records, adds
 * customers and orders, renews orders and lists a customer's or a user's orders. Most operations
 * come in three forms: a blocking call forwarded straight to base.Channel, a Begin/End pair over
 * the channel's asynchronous contract, and an event-based xxxAsync form built on
 * ClientBase.InvokeAsync. In the event-based form, xxxAsync packs the arguments into an object
 * array. An OnBegin helper unpacks that array by position and calls Begin. An OnEnd helper calls
 * End and packs the out values and the bool result into a results array, and an OnCompleted helper
 * raises the matching completion event. Each operation's begin, end and completion delegates are
 * created the first time its xxxAsync overload runs, then reused by later calls on the same
 * client.
 */
namespace WebULMConfig.WebULMHost {
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        /// <summary>
        /// End step for the event-based UpdateUserInfo call. ClientBase.InvokeAsync calls it once
        /// the asynchronous operation finishes and stores the returned array as the Results of the
        /// completion arguments.
        /// </summary>
        private object[] OnEndUpdateUserInfo(System.IAsyncResult result) {
            // GetDefaultValueForInitialization yields default(T), and the out argument below
            // overwrites it, so this only satisfies definite assignment. If EndUpdateUserInfo
            // throws, no array is returned and InvokeAsync reports the exception through the
            // completion arguments' Error instead.
            WebULMHostUpdateUserInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostUpdateUserInfoErrorEnum>();
            bool retVal = EndUpdateUserInfo(out error, result);
            // Each value's position fixes its index in Results: error at 0, the bool result at 1.
            // UpdateUserInfoCompletedEventArgs receives this array as it stands, so reordering
            // here shifts what any index-based reader sees.
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Runs as the SendOrPostCallback given to InvokeAsync, which posts it through the
        /// synchronization context captured when the call started, so handlers run on that context
        /// (for example a UI thread) rather than on the thread that received the reply.
        /// </summary>
        private void OnUpdateUserInfoCompleted(object state) {
            // With no handler attached, the results are dropped, but the operation has still run
            // on the service.
            if ((this.UpdateUserInfoCompleted != null)) {
                // The state passed in is the InvokeAsyncCompletedEventArgs that ClientBase builds,
                // so this cast relies on the method being reached through InvokeAsync.
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.UpdateUserInfoCompleted(this, new UpdateUserInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        /// <summary>
        /// Overload with a null userState; calls started this way cannot be told apart by UserState
        /// in the completion event.
        /// </summary>
        public void UpdateUserInfoAsync(long employeeOrUserID, byte[] securityToken, WebULMHostUserInfo userInfo) {
            this.UpdateUserInfoAsync(employeeOrUserID, securityToken, userInfo, null);
        }
        
        /// <summary>
        /// Returns at once. The outcome arrives later through the completion event, with userState
        /// handed back as UserState.
        /// </summary>
        public void UpdateUserInfoAsync(long employeeOrUserID, byte[] securityToken, WebULMHostUserInfo userInfo, object userState) {
            // The three delegates are created on the first call and kept in fields, so later calls
            // on this client reuse the same instances.
            if ((this.onBeginUpdateUserInfoDelegate == null)) {
                this.onBeginUpdateUserInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateUserInfo);
            }
            if ((this.onEndUpdateUserInfoDelegate == null)) {
                this.onEndUpdateUserInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndUpdateUserInfo);
            }
            if ((this.onUpdateUserInfoCompletedDelegate == null)) {
                this.onUpdateUserInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateUserInfoCompleted);
            }
            // InvokeAsync hands this array to the begin delegate; its order (ID, token, userInfo)
            // is the positional contract the unpacking side depends on.
            base.InvokeAsync(this.onBeginUpdateUserInfoDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        userInfo}, this.onEndUpdateUserInfoDelegate, this.onUpdateUserInfoCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call: the channel sends the request and waits for the reply, setting error
        /// through the out parameter alongside the bool result. Transport failures and faults
        /// surface as exceptions from the channel rather than through error.
        /// </summary>
        public bool UpdateUserInfoOnBehalf(out WebULMHostUpdateUserInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMHostUserInfo userInfo) {
            return base.Channel.UpdateUserInfoOnBehalf(out error, employeeID, employeeSecurityToken, userInfo);
        }
        
        /// <summary>
        /// First half of the asynchronous pattern. It starts the request and returns an
        /// IAsyncResult; callback runs on completion, and asyncState travels on the result. The
        /// attribute hides the method from editor member lists unless advanced members are shown.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateUserInfoOnBehalf(long employeeID, byte[] employeeSecurityToken, WebULMHostUserInfo userInfo, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUpdateUserInfoOnBehalf(employeeID, employeeSecurityToken, userInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Must receive the IAsyncResult returned by BeginUpdateUserInfoOnBehalf. If the operation
        /// is still running it waits for the reply, then fills error and returns the bool result.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateUserInfoOnBehalf(out WebULMHostUpdateUserInfoErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndUpdateUserInfoOnBehalf(out error, result);
        }
        
        /// <summary>
        /// Begin delegate for InvokeAsync, unpacking by position the array built by
        /// UpdateUserInfoOnBehalfAsync. The casts unbox value types exactly, so an array in a
        /// different order, or one holding an int where a long is expected, throws
        /// InvalidCastException here.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateUserInfoOnBehalf(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            WebULMHostUserInfo userInfo = ((WebULMHostUserInfo)(inValues[2]));
            return this.BeginUpdateUserInfoOnBehalf(employeeID, employeeSecurityToken, userInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Builds the Results array as [error, retVal] for
        /// UpdateUserInfoOnBehalfCompletedEventArgs.
        /// </summary>
        private object[] OnEndUpdateUserInfoOnBehalf(System.IAsyncResult result) {
            WebULMHostUpdateUserInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostUpdateUserInfoErrorEnum>();
            bool retVal = this.EndUpdateUserInfoOnBehalf(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Converts the posted InvokeAsyncCompletedEventArgs into the operation-specific arguments;
        /// Error, Cancelled and UserState pass through unchanged.
        /// </summary>
        private void OnUpdateUserInfoOnBehalfCompleted(object state) {
            if ((this.updateUserInfoOnBehalfCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.updateUserInfoOnBehalfCompleted(this, new UpdateUserInfoOnBehalfCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Starts the on-behalf update with a null userState.
        /// </summary>
        public void UpdateUserInfoOnBehalfAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostUserInfo userInfo) {
            this.UpdateUserInfoOnBehalfAsync(employeeID, employeeSecurityToken, userInfo, null);
        }
        
        /// <summary>
        /// Same lazy-delegate and InvokeAsync sequence as UpdateUserInfoAsync, wired to the
        /// on-behalf begin, end and completion helpers.
        /// </summary>
        public void UpdateUserInfoOnBehalfAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostUserInfo userInfo, object userState) {
            if ((this.onBeginUpdateUserInfoOnBehalfDelegate == null)) {
                this.onBeginUpdateUserInfoOnBehalfDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateUserInfoOnBehalf);
            }
            if ((this.onEndUpdateUserInfoOnBehalfDelegate == null)) {
                this.onEndUpdateUserInfoOnBehalfDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndUpdateUserInfoOnBehalf);
            }
            if ((this.onUpdateUserInfoOnBehalfCompletedDelegate == null)) {
                this.onUpdateUserInfoOnBehalfCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateUserInfoOnBehalfCompleted);
            }
            // The order employeeID, employeeSecurityToken, userInfo matches indexes 0, 1 and 2
            // read back in OnBeginUpdateUserInfoOnBehalf.
            base.InvokeAsync(this.onBeginUpdateUserInfoOnBehalfDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        userInfo}, this.onEndUpdateUserInfoOnBehalfDelegate, this.onUpdateUserInfoOnBehalfCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking AddCustomer. Besides the bool result it returns two out values, the error code
        /// and the new customer's ID. All fifteen inputs go to the channel in declaration order.
        /// </summary>
        public bool AddCustomer(out WebULMHostAddCustomerErrorEnum error, out long retCustomerID, long employeeID, byte[] employeeSecurityToken, string emailAddress, string companyName, string description, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string siebelNum, WebULMHostPoleEnum pole, WebULMHostCustomerTypeEnum type) {
            return base.Channel.AddCustomer(out error, out retCustomerID, employeeID, employeeSecurityToken, emailAddress, companyName, description, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, siebelNum, pole, type);
        }
        
        /// <summary>
        /// Starts AddCustomer asynchronously, with the same fifteen inputs followed by callback and
        /// asyncState.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddCustomer(long employeeID, byte[] employeeSecurityToken, string emailAddress, string companyName, string description, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string siebelNum, WebULMHostPoleEnum pole, WebULMHostCustomerTypeEnum type, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddCustomer(employeeID, employeeSecurityToken, emailAddress, companyName, description, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, siebelNum, pole, type, callback, asyncState);
        }
        
        /// <summary>
        /// Completes AddCustomer and fills both error and retCustomerID from the reply.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddCustomer(out WebULMHostAddCustomerErrorEnum error, out long retCustomerID, System.IAsyncResult result) {
            return base.Channel.EndAddCustomer(out error, out retCustomerID, result);
        }
        
        /// <summary>
        /// Unpacks the fifteen-element array from AddCustomerAsync: index 0 is the employee ID, 1
        /// the token, 2 to 12 the eleven strings in declaration order, 13 the pole and 14 the
        /// customer type. A null string element passes its cast and is forwarded as null, while a
        /// null at index 0 would throw NullReferenceException when unboxed.
        /// </summary>
        private System.IAsyncResult OnBeginAddCustomer(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            string emailAddress = ((string)(inValues[2]));
            string companyName = ((string)(inValues[3]));
            string description = ((string)(inValues[4]));
            string honorific = ((string)(inValues[5]));
            string firstName = ((string)(inValues[6]));
            string lastName = ((string)(inValues[7]));
            string title = ((string)(inValues[8]));
            string mailingAddress = ((string)(inValues[9]));
            string country = ((string)(inValues[10]));
            string phoneNumber = ((string)(inValues[11]));
            string siebelNum = ((string)(inValues[12]));
            WebULMHostPoleEnum pole = ((WebULMHostPoleEnum)(inValues[13]));
            WebULMHostCustomerTypeEnum type = ((WebULMHostCustomerTypeEnum)(inValues[14]));
            return this.BeginAddCustomer(employeeID, employeeSecurityToken, emailAddress, companyName, description, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, siebelNum, pole, type, callback, asyncState);
        }
        
        /// <summary>
        /// Results layout for AddCustomer: error at index 0, retCustomerID at 1, retVal at 2.
        /// </summary>
        private object[] OnEndAddCustomer(System.IAsyncResult result) {
            WebULMHostAddCustomerErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostAddCustomerErrorEnum>();
            // The initial 0 is replaced by whatever EndAddCustomer writes to the out argument.
            long retCustomerID = this.GetDefaultValueForInitialization<long>();
            bool retVal = this.EndAddCustomer(out error, out retCustomerID, result);
            // Three entries here against two for the update operations, because AddCustomer has a
            // second out value.
            return new object[] {
                    error,
                    retCustomerID,
                    retVal};
        }
        
        /// <summary>
        /// Wraps the posted results in AddCustomerCompletedEventArgs for the addCustomerCompleted
        /// handlers.
        /// </summary>
        private void OnAddCustomerCompleted(object state) {
            if ((this.addCustomerCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.addCustomerCompleted(this, new AddCustomerCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// AddCustomerAsync with a null userState.
        /// </summary>
        public void AddCustomerAsync(long employeeID, byte[] employeeSecurityToken, string emailAddress, string companyName, string description, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string siebelNum, WebULMHostPoleEnum pole, WebULMHostCustomerTypeEnum type) {
            this.AddCustomerAsync(employeeID, employeeSecurityToken, emailAddress, companyName, description, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, siebelNum, pole, type, null);
        }
        
        /// <summary>
        /// Starts AddCustomer without blocking: it creates the begin, end and completion delegates
        /// on first use, then hands the fifteen arguments to InvokeAsync.
        /// </summary>
        public void AddCustomerAsync(long employeeID, byte[] employeeSecurityToken, string emailAddress, string companyName, string description, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string siebelNum, WebULMHostPoleEnum pole, WebULMHostCustomerTypeEnum type, object userState) {
            if ((this.onBeginAddCustomerDelegate == null)) {
                this.onBeginAddCustomerDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddCustomer);
            }
            if ((this.onEndAddCustomerDelegate == null)) {
                this.onEndAddCustomerDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddCustomer);
            }
            if ((this.onAddCustomerCompletedDelegate == null)) {
                this.onAddCustomerCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddCustomerCompleted);
            }
            // The fifteen elements are in the exact order OnBeginAddCustomer reads them. The long
            // ID and the two enums are boxed here and unboxed there.
            base.InvokeAsync(this.onBeginAddCustomerDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        emailAddress,
                        companyName,
                        description,
                        honorific,
                        firstName,
                        lastName,
                        title,
                        mailingAddress,
                        country,
                        phoneNumber,
                        siebelNum,
                        pole,
                        type}, this.onEndAddCustomerDelegate, this.onAddCustomerCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking UpdateCustomerInfo. It forwards the whole customerInfo object with the employee
        /// credentials, and only error and the bool come back.
        /// </summary>
        public bool UpdateCustomerInfo(out WebULMHostUpdateCustomerInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMHostCustomerInfo customerInfo) {
            return base.Channel.UpdateCustomerInfo(out error, employeeID, employeeSecurityToken, customerInfo);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateCustomerInfo(long employeeID, byte[] employeeSecurityToken, WebULMHostCustomerInfo customerInfo, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUpdateCustomerInfo(employeeID, employeeSecurityToken, customerInfo, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateCustomerInfo(out WebULMHostUpdateCustomerInfoErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndUpdateCustomerInfo(out error, result);
        }
        
        /// <summary>
        /// Unpacks employeeID, token and customerInfo from indexes 0 to 2, then starts
        /// BeginUpdateCustomerInfo.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateCustomerInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            WebULMHostCustomerInfo customerInfo = ((WebULMHostCustomerInfo)(inValues[2]));
            return this.BeginUpdateCustomerInfo(employeeID, employeeSecurityToken, customerInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Results for UpdateCustomerInfo are [error, retVal].
        /// </summary>
        private object[] OnEndUpdateCustomerInfo(System.IAsyncResult result) {
            WebULMHostUpdateCustomerInfoErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostUpdateCustomerInfoErrorEnum>();
            bool retVal = this.EndUpdateCustomerInfo(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises updateCustomerInfoCompleted; as with the other completion helpers, nothing
        /// happens when no handler is attached.
        /// </summary>
        private void OnUpdateCustomerInfoCompleted(object state) {
            if ((this.updateCustomerInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.updateCustomerInfoCompleted(this, new UpdateCustomerInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// UpdateCustomerInfoAsync with a null userState.
        /// </summary>
        public void UpdateCustomerInfoAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostCustomerInfo customerInfo) {
            this.UpdateCustomerInfoAsync(employeeID, employeeSecurityToken, customerInfo, null);
        }
        
        /// <summary>
        /// Event-based UpdateCustomerInfo, following the same lazy-delegate and InvokeAsync
        /// sequence as the other operations.
        /// </summary>
        public void UpdateCustomerInfoAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostCustomerInfo customerInfo, object userState) {
            if ((this.onBeginUpdateCustomerInfoDelegate == null)) {
                this.onBeginUpdateCustomerInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateCustomerInfo);
            }
            if ((this.onEndUpdateCustomerInfoDelegate == null)) {
                this.onEndUpdateCustomerInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndUpdateCustomerInfo);
            }
            if ((this.onUpdateCustomerInfoCompletedDelegate == null)) {
                this.onUpdateCustomerInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateCustomerInfoCompleted);
            }
            base.InvokeAsync(this.onBeginUpdateCustomerInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        customerInfo}, this.onEndUpdateCustomerInfoDelegate, this.onUpdateCustomerInfoCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking AddOrder with three outputs: error, the new order ID and a client key string.
        /// The arrays productIDs, licenseTemplateIDs and licenseXMLs are forwarded to the channel
        /// as given.
        /// </summary>
        public bool AddOrder(out WebULMHostAddOrderErrorEnum error, out long retOrderID, out string retClientKey, long employeeID, byte[] employeeSecurityToken, long customerID, string description, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, int numActivations, System.DateTime expirationDate, short daysToExpiry, WebULMHostOrderTypeEnum2 orderType, int availableDownloadCount, bool isRestricted, bool isActivating) {
            return base.Channel.AddOrder(out error, out retOrderID, out retClientKey, employeeID, employeeSecurityToken, customerID, description, productIDs, licenseTemplateIDs, licenseXMLs, numActivations, expirationDate, daysToExpiry, orderType, availableDownloadCount, isRestricted, isActivating);
        }
        
        /// <summary>
        /// Starts AddOrder asynchronously; fourteen inputs come before callback and asyncState.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddOrder(long employeeID, byte[] employeeSecurityToken, long customerID, string description, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, int numActivations, System.DateTime expirationDate, short daysToExpiry, WebULMHostOrderTypeEnum2 orderType, int availableDownloadCount, bool isRestricted, bool isActivating, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddOrder(employeeID, employeeSecurityToken, customerID, description, productIDs, licenseTemplateIDs, licenseXMLs, numActivations, expirationDate, daysToExpiry, orderType, availableDownloadCount, isRestricted, isActivating, callback, asyncState);
        }
        
        /// <summary>
        /// Completes AddOrder and fills error, retOrderID and retClientKey from the reply.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddOrder(out WebULMHostAddOrderErrorEnum error, out long retOrderID, out string retClientKey, System.IAsyncResult result) {
            return base.Channel.EndAddOrder(out error, out retOrderID, out retClientKey, result);
        }
        
        /// <summary>
        /// Unpacks the fourteen-element array from AddOrderAsync by index: 0 employee ID, 1 token,
        /// 2 customer ID, 3 description, 4 to 6 the three arrays, 7 activation count, 8 expiration
        /// date, 9 days to expiry, 10 order type, 11 download count, 12 and 13 the two flags.
        /// </summary>
        private System.IAsyncResult OnBeginAddOrder(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long customerID = ((long)(inValues[2]));
            string description = ((string)(inValues[3]));
            long[] productIDs = ((long[])(inValues[4]));
            long[] licenseTemplateIDs = ((long[])(inValues[5]));
            string[] licenseXMLs = ((string[])(inValues[6]));
            int numActivations = ((int)(inValues[7]));
            System.DateTime expirationDate = ((System.DateTime)(inValues[8]));
            // AddOrderAsync boxes daysToExpiry as a short, so this unboxing cast succeeds. If
            // index 9 held a boxed int instead, for example 30 rather than (short)30, this line
            // would throw InvalidCastException.
            short daysToExpiry = ((short)(inValues[9]));
            WebULMHostOrderTypeEnum2 orderType = ((WebULMHostOrderTypeEnum2)(inValues[10]));
            int availableDownloadCount = ((int)(inValues[11]));
            bool isRestricted = ((bool)(inValues[12]));
            bool isActivating = ((bool)(inValues[13]));
            return this.BeginAddOrder(employeeID, employeeSecurityToken, customerID, description, productIDs, licenseTemplateIDs, licenseXMLs, numActivations, expirationDate, daysToExpiry, orderType, availableDownloadCount, isRestricted, isActivating, callback, asyncState);
        }
        
        /// <summary>
        /// Results for AddOrder: error at 0, retOrderID at 1, retClientKey at 2, retVal at 3.
        /// </summary>
        private object[] OnEndAddOrder(System.IAsyncResult result) {
            WebULMHostAddOrderErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostAddOrderErrorEnum>();
            long retOrderID = this.GetDefaultValueForInitialization<long>();
            // The default for string is null. EndAddOrder must assign the out argument before it
            // returns normally, so the array below always carries the value it wrote.
            string retClientKey = this.GetDefaultValueForInitialization<string>();
            bool retVal = this.EndAddOrder(out error, out retOrderID, out retClientKey, result);
            return new object[] {
                    error,
                    retOrderID,
                    retClientKey,
                    retVal};
        }
        
        /// <summary>
        /// Raises addOrderCompleted with AddOrderCompletedEventArgs wrapping the four-element
        /// Results.
        /// </summary>
        private void OnAddOrderCompleted(object state) {
            if ((this.addOrderCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.addOrderCompleted(this, new AddOrderCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// AddOrderAsync with a null userState.
        /// </summary>
        public void AddOrderAsync(long employeeID, byte[] employeeSecurityToken, long customerID, string description, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, int numActivations, System.DateTime expirationDate, short daysToExpiry, WebULMHostOrderTypeEnum2 orderType, int availableDownloadCount, bool isRestricted, bool isActivating) {
            this.AddOrderAsync(employeeID, employeeSecurityToken, customerID, description, productIDs, licenseTemplateIDs, licenseXMLs, numActivations, expirationDate, daysToExpiry, orderType, availableDownloadCount, isRestricted, isActivating, null);
        }
        
        /// <summary>
        /// Event-based AddOrder: the same lazy-delegate setup, then InvokeAsync with the fourteen
        /// arguments.
        /// </summary>
        public void AddOrderAsync(long employeeID, byte[] employeeSecurityToken, long customerID, string description, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, int numActivations, System.DateTime expirationDate, short daysToExpiry, WebULMHostOrderTypeEnum2 orderType, int availableDownloadCount, bool isRestricted, bool isActivating, object userState) {
            if ((this.onBeginAddOrderDelegate == null)) {
                this.onBeginAddOrderDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddOrder);
            }
            if ((this.onEndAddOrderDelegate == null)) {
                this.onEndAddOrderDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddOrder);
            }
            if ((this.onAddOrderCompletedDelegate == null)) {
                this.onAddOrderCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddOrderCompleted);
            }
            // This order must line up with indexes 0 to 13 in OnBeginAddOrder. The DateTime,
            // short, int and bool values are boxed at this point with their declared types.
            base.InvokeAsync(this.onBeginAddOrderDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        customerID,
                        description,
                        productIDs,
                        licenseTemplateIDs,
                        licenseXMLs,
                        numActivations,
                        expirationDate,
                        daysToExpiry,
                        orderType,
                        availableDownloadCount,
                        isRestricted,
                        isActivating}, this.onEndAddOrderDelegate, this.onAddOrderCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking RenewOrder: the order is named by clientKey, and the caller is identified by a
        /// user ID and token rather than employee credentials. Only error and the bool come back.
        /// </summary>
        public bool RenewOrder(out WebULMHostRenewOrderErrorEnum error, long userID, byte[] userSecurityToken, string clientKey) {
            return base.Channel.RenewOrder(out error, userID, userSecurityToken, clientKey);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRenewOrder(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRenewOrder(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRenewOrder(out WebULMHostRenewOrderErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRenewOrder(out error, result);
        }
        
        /// <summary>
        /// Unpacks userID, token and clientKey from indexes 0 to 2.
        /// </summary>
        private System.IAsyncResult OnBeginRenewOrder(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string clientKey = ((string)(inValues[2]));
            return this.BeginRenewOrder(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        /// <summary>
        /// Results for RenewOrder are [error, retVal].
        /// </summary>
        private object[] OnEndRenewOrder(System.IAsyncResult result) {
            WebULMHostRenewOrderErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostRenewOrderErrorEnum>();
            bool retVal = this.EndRenewOrder(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises renewOrderCompleted with RenewOrderCompletedEventArgs.
        /// </summary>
        private void OnRenewOrderCompleted(object state) {
            if ((this.renewOrderCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.renewOrderCompleted(this, new RenewOrderCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// RenewOrderAsync with a null userState.
        /// </summary>
        public void RenewOrderAsync(long userID, byte[] userSecurityToken, string clientKey) {
            this.RenewOrderAsync(userID, userSecurityToken, clientKey, null);
        }
        
        /// <summary>
        /// Event-based RenewOrder. It uses its own cached delegates, separate from those of
        /// RenewOrderEx.
        /// </summary>
        public void RenewOrderAsync(long userID, byte[] userSecurityToken, string clientKey, object userState) {
            if ((this.onBeginRenewOrderDelegate == null)) {
                this.onBeginRenewOrderDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginRenewOrder);
            }
            if ((this.onEndRenewOrderDelegate == null)) {
                this.onEndRenewOrderDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndRenewOrder);
            }
            if ((this.onRenewOrderCompletedDelegate == null)) {
                this.onRenewOrderCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRenewOrderCompleted);
            }
            base.InvokeAsync(this.onBeginRenewOrderDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        clientKey}, this.onEndRenewOrderDelegate, this.onRenewOrderCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Same inputs and error type as RenewOrder, but the reply also carries a
        /// WebULMHostBaseOrderInfo2 through retBaseOrder.
        /// </summary>
        public bool RenewOrderEx(out WebULMHostRenewOrderErrorEnum error, out WebULMHostBaseOrderInfo2 retBaseOrder, long userID, byte[] userSecurityToken, string clientKey) {
            return base.Channel.RenewOrderEx(out error, out retBaseOrder, userID, userSecurityToken, clientKey);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRenewOrderEx(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRenewOrderEx(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRenewOrderEx(out WebULMHostRenewOrderErrorEnum error, out WebULMHostBaseOrderInfo2 retBaseOrder, System.IAsyncResult result) {
            return base.Channel.EndRenewOrderEx(out error, out retBaseOrder, result);
        }
        
        /// <summary>
        /// Same three-element unpacking as OnBeginRenewOrder, but it starts the Ex operation.
        /// </summary>
        private System.IAsyncResult OnBeginRenewOrderEx(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string clientKey = ((string)(inValues[2]));
            return this.BeginRenewOrderEx(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        /// <summary>
        /// Results for RenewOrderEx: error at 0, retBaseOrder at 1, retVal at 2, one more entry
        /// than RenewOrder's array.
        /// </summary>
        private object[] OnEndRenewOrderEx(System.IAsyncResult result) {
            WebULMHostRenewOrderErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostRenewOrderErrorEnum>();
            WebULMHostBaseOrderInfo2 retBaseOrder = this.GetDefaultValueForInitialization<WebULMHostBaseOrderInfo2>();
            bool retVal = this.EndRenewOrderEx(out error, out retBaseOrder, result);
            return new object[] {
                    error,
                    retBaseOrder,
                    retVal};
        }
        
        /// <summary>
        /// Raises renewOrderExCompleted with RenewOrderExCompletedEventArgs.
        /// </summary>
        private void OnRenewOrderExCompleted(object state) {
            if ((this.renewOrderExCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.renewOrderExCompleted(this, new RenewOrderExCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void RenewOrderExAsync(long userID, byte[] userSecurityToken, string clientKey) {
            this.RenewOrderExAsync(userID, userSecurityToken, clientKey, null);
        }
        
        /// <summary>
        /// Event-based RenewOrderEx. The argument array has the same shape as RenewOrderAsync's but
        /// goes to the Ex begin, end and completion helpers.
        /// </summary>
        public void RenewOrderExAsync(long userID, byte[] userSecurityToken, string clientKey, object userState) {
            if ((this.onBeginRenewOrderExDelegate == null)) {
                this.onBeginRenewOrderExDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginRenewOrderEx);
            }
            if ((this.onEndRenewOrderExDelegate == null)) {
                this.onEndRenewOrderExDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndRenewOrderEx);
            }
            if ((this.onRenewOrderExCompletedDelegate == null)) {
                this.onRenewOrderExCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRenewOrderExCompleted);
            }
            base.InvokeAsync(this.onBeginRenewOrderExDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        clientKey}, this.onEndRenewOrderExDelegate, this.onRenewOrderExCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking query for the order IDs of one customer. The IDs come back in orderIDs,
        /// alongside a general WebULMHostBaseErrorEnum error code.
        /// </summary>
        public bool QueryCustomerOrders(out WebULMHostBaseErrorEnum error, out long[] orderIDs, long employeeID, byte[] employeeSecurityToken, long customerID) {
            return base.Channel.QueryCustomerOrders(out error, out orderIDs, employeeID, employeeSecurityToken, customerID);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryCustomerOrders(long employeeID, byte[] employeeSecurityToken, long customerID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryCustomerOrders(employeeID, employeeSecurityToken, customerID, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryCustomerOrders(out WebULMHostBaseErrorEnum error, out long[] orderIDs, System.IAsyncResult result) {
            return base.Channel.EndQueryCustomerOrders(out error, out orderIDs, result);
        }
        
        /// <summary>
        /// Unpacks employeeID, token and customerID from indexes 0 to 2. The two longs must be
        /// boxed longs, or unboxing throws.
        /// </summary>
        private System.IAsyncResult OnBeginQueryCustomerOrders(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long customerID = ((long)(inValues[2]));
            return this.BeginQueryCustomerOrders(employeeID, employeeSecurityToken, customerID, callback, asyncState);
        }
        
        /// <summary>
        /// Results for QueryCustomerOrders: error at 0, the orderIDs array at 1, retVal at 2.
        /// </summary>
        private object[] OnEndQueryCustomerOrders(System.IAsyncResult result) {
            WebULMHostBaseErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            // Null until EndQueryCustomerOrders assigns the array from the reply.
            long[] orderIDs = this.GetDefaultValueForInitialization<long[]>();
            bool retVal = this.EndQueryCustomerOrders(out error, out orderIDs, result);
            return new object[] {
                    error,
                    orderIDs,
                    retVal};
        }
        
        /// <summary>
        /// Raises queryCustomerOrdersCompleted with QueryCustomerOrdersCompletedEventArgs.
        /// </summary>
        private void OnQueryCustomerOrdersCompleted(object state) {
            if ((this.queryCustomerOrdersCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryCustomerOrdersCompleted(this, new QueryCustomerOrdersCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// QueryCustomerOrdersAsync with a null userState.
        /// </summary>
        public void QueryCustomerOrdersAsync(long employeeID, byte[] employeeSecurityToken, long customerID) {
            this.QueryCustomerOrdersAsync(employeeID, employeeSecurityToken, customerID, null);
        }
        
        /// <summary>
        /// Event-based QueryCustomerOrders, with the same lazy-delegate setup and InvokeAsync
        /// sequence as the other operations.
        /// </summary>
        public void QueryCustomerOrdersAsync(long employeeID, byte[] employeeSecurityToken, long customerID, object userState) {
            if ((this.onBeginQueryCustomerOrdersDelegate == null)) {
                this.onBeginQueryCustomerOrdersDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryCustomerOrders);
            }
            if ((this.onEndQueryCustomerOrdersDelegate == null)) {
                this.onEndQueryCustomerOrdersDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryCustomerOrders);
            }
            if ((this.onQueryCustomerOrdersCompletedDelegate == null)) {
                this.onQueryCustomerOrdersCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryCustomerOrdersCompleted);
            }
            base.InvokeAsync(this.onBeginQueryCustomerOrdersDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        customerID}, this.onEndQueryCustomerOrdersDelegate, this.onQueryCustomerOrdersCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking query for a user's own orders, returning full WebULMHostOrderInfo2 records
        /// rather than IDs. optionalProductID is forwarded as given; this client gives no value of
        /// it a special meaning.
        /// </summary>
        public bool QueryUserPersonalOrders(out WebULMHostBaseErrorEnum error, out WebULMHostOrderInfo2[] retOrderInfos, long userID, byte[] userSecurityToken, long optionalProductID) {
            return base.Channel.QueryUserPersonalOrders(out error, out retOrderInfos, userID, userSecurityToken, optionalProductID);
        }
        
        /// <summary>
        /// Starts QueryUserPersonalOrders asynchronously with the user credentials and
        /// optionalProductID.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryUserPersonalOrders(long userID, byte[] userSecurityToken, long optionalProductID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryUserPersonalOrders(userID, userSecurityToken, optionalProductID, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryUserPersonalOrders(out WebULMHostBaseErrorEnum error, out WebULMHostOrderInfo2[] retOrderInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryUserPersonalOrders(out error, out retOrderInfos, result);
        }
        
        /// <summary>
        /// Begin delegate for an event-based QueryUserPersonalOrders call. It unpacks userID, token
        /// and optionalProductID from indexes 0 to 2 and starts BeginQueryUserPersonalOrders.
        /// </summary>
        private System.IAsyncResult OnBeginQueryUserPersonalOrders(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            // Index 2 must hold a boxed long: a boxed int, such as 5 rather than 5L, throws
            // InvalidCastException, and a null element throws NullReferenceException.
            long optionalProductID = ((long)(inValues[2]));
            return this.BeginQueryUserPersonalOrders(userID, userSecurityToken, optionalProductID, callback, asyncState);
        }
    }
}
