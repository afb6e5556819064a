/*
 * Client-side calls to a remote service contract. The operations query product lines and license
 * namespaces, link a namespace to a product line, and add or remove product upgrades and
 * upgradable products. Most operations come in three calling styles, and all of them end at the
 * same channel: a blocking call that forwards to base.Channel, a Begin/End pair for the
 * IAsyncResult pattern, and an event-based XxxAsync method. The event-based path starts in
 * XxxAsync, which packs its arguments into an object[] and passes three cached delegates to
 * ClientBase.InvokeAsync. OnBeginXxx unpacks that array and calls BeginXxx. OnEndXxx calls EndXxx
 * and packs the out values and the bool result into an object[]. OnXxxCompleted then raises
 * XxxCompleted with that array.
 */
namespace WebULMConfig.WebULMHost {

    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        /// <summary>
        /// Blocks until the service replies. The bool, the error code and the product line array
        /// all come straight from base.Channel without any change here, so their meaning is set by
        /// the service. A transport failure or timeout is thrown by the channel as an exception
        /// rather than reported through error.
        /// </summary>
        public bool QueryProductLines(out WebULMHostBaseErrorEnum error, out WebULMHostProductLineInfo[] retProductLineInfos, long employeeID, byte[] employeeSecurityToken) {
            // Reading base.Channel creates the channel from the client's endpoint on first access
            // and returns the same channel afterwards.
            return base.Channel.QueryProductLines(out error, out retProductLineInfos, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// The Advanced setting only hides this member from completion lists in editors that honor
        /// EditorBrowsableAttribute; it stays public and callable. Begin returns at once, and
        /// asyncState comes back as IAsyncResult.AsyncState. The returned IAsyncResult must be
        /// passed to EndQueryProductLines to collect the outputs.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryProductLines(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryProductLines(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Waits for the call started by BeginQueryProductLines and fills both out values from it.
        /// A failure that happened while the call was in flight is raised here as an exception.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryProductLines(out WebULMHostBaseErrorEnum error, out WebULMHostProductLineInfo[] retProductLineInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryProductLines(out error, out retProductLineInfos, result);
        }
        
        /// <summary>
        /// Serves as the BeginOperationDelegate that QueryProductLinesAsync hands to InvokeAsync.
        /// It reads the packed arguments by position, so slot 0 must hold the boxed employee ID and
        /// slot 1 the token.
        /// </summary>
        private System.IAsyncResult OnBeginQueryProductLines(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Unboxing with (long) needs a boxed long exactly, and a boxed int would throw
            // InvalidCastException even though int widens to long. This holds because
            // QueryProductLinesAsync takes employeeID as a long before boxing it.
            long employeeID = ((long)(inValues[0]));
            // A null token passes this cast, because casting null to byte[] succeeds; it reaches
            // the service as null.
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            return this.BeginQueryProductLines(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Serves as the EndOperationDelegate that InvokeAsync calls once the Begin call completes.
        /// It turns the End method's out values and return value into the single array the
        /// completion callback receives as Results.
        /// </summary>
        private object[] OnEndQueryProductLines(System.IAsyncResult result) {
            // GetDefaultValueForInitialization returns default(T): the enum's zero value here and
            // null for the array. EndQueryProductLines must assign both out parameters before
            // returning normally, so these defaults never reach the array.
            WebULMHostBaseErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            WebULMHostProductLineInfo[] retProductLineInfos = this.GetDefaultValueForInitialization<WebULMHostProductLineInfo[]>();
            // If this End call throws, no array is built, and InvokeAsync reports the exception
            // through the completed event's Error instead.
            bool retVal = this.EndQueryProductLines(out error, out retProductLineInfos, result);
            // The order is error, then the product line array, then the bool. A reply of true with
            // two infos gives Results = {error, infos, true}, with Length 3 and the bool at index
            // 2. Reordering these moves every value to a different index in e.Results.
            return new object[] {
                    error,
                    retProductLineInfos,
                    retVal};
        }
        
        /// <summary>
        /// InvokeAsync posts this callback through the SynchronizationContext current when
        /// QueryProductLinesAsync was called, so a call started on a UI thread gets its event on
        /// that thread. With no subscriber, the results are dropped and nothing is raised.
        /// </summary>
        private void OnQueryProductLinesCompleted(object state) {
            if ((this.QueryProductLinesCompleted != null)) {
                // state is the InvokeAsyncCompletedEventArgs that InvokeAsync builds. Its Results
                // is the array from OnEndQueryProductLines when the call succeeded, and Error
                // holds any exception from it.
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                // Copies the four values into the operation's own event args type and raises the
                // event with this client as sender.
                this.QueryProductLinesCompleted(this, new QueryProductLinesCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Passes a null userState, so handlers cannot tell apart two calls started through this
        /// overload by looking at e.UserState.
        /// </summary>
        public void QueryProductLinesAsync(long employeeID, byte[] employeeSecurityToken) {
            this.QueryProductLinesAsync(employeeID, employeeSecurityToken, null);
        }
        
        /// <summary>
        /// Returns without waiting, and the outcome arrives only through
        /// QueryProductLinesCompleted. userState comes back as e.UserState, which lets one handler
        /// match replies to several calls running at once.
        /// </summary>
        public void QueryProductLinesAsync(long employeeID, byte[] employeeSecurityToken, object userState) {
            // The three delegates are built on the first call and kept in fields, so later calls
            // on this client reuse the same instances rather than allocating new ones.
            if ((this.onBeginQueryProductLinesDelegate == null)) {
                this.onBeginQueryProductLinesDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryProductLines);
            }
            if ((this.onEndQueryProductLinesDelegate == null)) {
                this.onEndQueryProductLinesDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryProductLines);
            }
            if ((this.onQueryProductLinesCompletedDelegate == null)) {
                this.onQueryProductLinesCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryProductLinesCompleted);
            }
            // The array order must match the indices read in OnBeginQueryProductLines: employeeID
            // at 0 and the token at 1.
            base.InvokeAsync(this.onBeginQueryProductLinesDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken}, this.onEndQueryProductLinesDelegate, this.onQueryProductLinesCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Sends name with the employee ID and token. The bool, error and retLicenseNamespaceID
        /// come back from the service unchanged.
        /// </summary>
        public bool AddLicenseNamespace(out WebULMHostAddLicenseNamespaceErrorEnum error, out long retLicenseNamespaceID, long employeeID, byte[] employeeSecurityToken, string name) {
            return base.Channel.AddLicenseNamespace(out error, out retLicenseNamespaceID, employeeID, employeeSecurityToken, name);
        }
        
        /// <summary>
        /// Takes the same inputs as the blocking form minus the out parameters; those come back
        /// only from EndAddLicenseNamespace with the returned IAsyncResult.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddLicenseNamespace(long employeeID, byte[] employeeSecurityToken, string name, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddLicenseNamespace(employeeID, employeeSecurityToken, name, callback, asyncState);
        }
        
        /// <summary>
        /// Fills error and retLicenseNamespaceID from the finished call, or throws if that call
        /// failed.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddLicenseNamespace(out WebULMHostAddLicenseNamespaceErrorEnum error, out long retLicenseNamespaceID, System.IAsyncResult result) {
            return base.Channel.EndAddLicenseNamespace(out error, out retLicenseNamespaceID, result);
        }
        
        /// <summary>
        /// Reads three slots: employee ID at 0, token at 1 and name at 2, in the order
        /// AddLicenseNamespaceAsync packs them.
        /// </summary>
        private System.IAsyncResult OnBeginAddLicenseNamespace(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            // A null name passes this string cast, so null is forwarded to
            // BeginAddLicenseNamespace as is.
            string name = ((string)(inValues[2]));
            return this.BeginAddLicenseNamespace(employeeID, employeeSecurityToken, name, callback, asyncState);
        }
        
        private object[] OnEndAddLicenseNamespace(System.IAsyncResult result) {
            WebULMHostAddLicenseNamespaceErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostAddLicenseNamespaceErrorEnum>();
            // default(long) is 0, so the ID stays 0 only if End never assigns it, which happens
            // only when End throws and no array is returned at all.
            long retLicenseNamespaceID = this.GetDefaultValueForInitialization<long>();
            bool retVal = this.EndAddLicenseNamespace(out error, out retLicenseNamespaceID, result);
            // Results is {error, ID, bool}. An ID of 42 with a true result gives {error, 42L,
            // true}, and the ID is boxed as long, so a reader must unbox it as long, not int.
            return new object[] {
                    error,
                    retLicenseNamespaceID,
                    retVal};
        }
        
        /// <summary>
        /// Raises AddLicenseNamespaceCompleted only when it has a subscriber, on the context
        /// captured by AddLicenseNamespaceAsync.
        /// </summary>
        private void OnAddLicenseNamespaceCompleted(object state) {
            if ((this.AddLicenseNamespaceCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.AddLicenseNamespaceCompleted(this, new AddLicenseNamespaceCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState; it forwards all three arguments unchanged.
        /// </summary>
        public void AddLicenseNamespaceAsync(long employeeID, byte[] employeeSecurityToken, string name) {
            this.AddLicenseNamespaceAsync(employeeID, employeeSecurityToken, name, null);
        }
        
        /// <summary>
        /// Starts the event-based call and returns at once. Each call still goes out with its own
        /// userState even though the delegate fields are shared across calls.
        /// </summary>
        public void AddLicenseNamespaceAsync(long employeeID, byte[] employeeSecurityToken, string name, object userState) {
            if ((this.onBeginAddLicenseNamespaceDelegate == null)) {
                this.onBeginAddLicenseNamespaceDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddLicenseNamespace);
            }
            if ((this.onEndAddLicenseNamespaceDelegate == null)) {
                this.onEndAddLicenseNamespaceDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddLicenseNamespace);
            }
            if ((this.onAddLicenseNamespaceCompletedDelegate == null)) {
                this.onAddLicenseNamespaceCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddLicenseNamespaceCompleted);
            }
            // name is placed at index 2, the slot OnBeginAddLicenseNamespace casts to string.
            base.InvokeAsync(this.onBeginAddLicenseNamespaceDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        name}, this.onEndAddLicenseNamespaceDelegate, this.onAddLicenseNamespaceCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Returns two separate arrays, one of IDs and one of names. This method passes both
        /// through as received and does not compare their lengths.
        /// </summary>
        public bool QueryLicenseNamespaces(out WebULMHostQueryLicenseNamespacesErrorEnum error, out long[] retLicenseNamespaceIDs, out string[] retLicenseNamespaceNames, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.QueryLicenseNamespaces(out error, out retLicenseNamespaceIDs, out retLicenseNamespaceNames, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Non-blocking start of QueryLicenseNamespaces. asyncState returns through the
        /// IAsyncResult and callback runs when the reply arrives.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryLicenseNamespaces(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryLicenseNamespaces(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Hands back both arrays from the finished call through out parameters.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryLicenseNamespaces(out WebULMHostQueryLicenseNamespacesErrorEnum error, out long[] retLicenseNamespaceIDs, out string[] retLicenseNamespaceNames, System.IAsyncResult result) {
            return base.Channel.EndQueryLicenseNamespaces(out error, out retLicenseNamespaceIDs, out retLicenseNamespaceNames, result);
        }
        
        /// <summary>
        /// Same two-slot layout as OnBeginQueryProductLines: employee ID at 0 and token at 1.
        /// </summary>
        private System.IAsyncResult OnBeginQueryLicenseNamespaces(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            return this.BeginQueryLicenseNamespaces(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        private object[] OnEndQueryLicenseNamespaces(System.IAsyncResult result) {
            WebULMHostQueryLicenseNamespacesErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostQueryLicenseNamespacesErrorEnum>();
            // default for an array type is null, so both arrays start as null until
            // EndQueryLicenseNamespaces assigns them.
            long[] retLicenseNamespaceIDs = this.GetDefaultValueForInitialization<long[]>();
            string[] retLicenseNamespaceNames = this.GetDefaultValueForInitialization<string[]>();
            bool retVal = this.EndQueryLicenseNamespaces(out error, out retLicenseNamespaceIDs, out retLicenseNamespaceNames, result);
            // This operation has four Results entries: {error, IDs, names, bool}, so the bool sits
            // at index 3 here. In the three-entry operations it is at index 2, so handlers cannot
            // use one fixed index for the bool across operations.
            return new object[] {
                    error,
                    retLicenseNamespaceIDs,
                    retLicenseNamespaceNames,
                    retVal};
        }
        
        /// <summary>
        /// Forwards e.Results, e.Error, e.Cancelled and e.UserState into
        /// QueryLicenseNamespacesCompletedEventArgs when a handler is attached.
        /// </summary>
        private void OnQueryLicenseNamespacesCompleted(object state) {
            if ((this.QueryLicenseNamespacesCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryLicenseNamespacesCompleted(this, new QueryLicenseNamespacesCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState.
        /// </summary>
        public void QueryLicenseNamespacesAsync(long employeeID, byte[] employeeSecurityToken) {
            this.QueryLicenseNamespacesAsync(employeeID, employeeSecurityToken, null);
        }
        
        /// <summary>
        /// Lazily builds its three delegates on first use, then queues the call through
        /// InvokeAsync.
        /// </summary>
        public void QueryLicenseNamespacesAsync(long employeeID, byte[] employeeSecurityToken, object userState) {
            if ((this.onBeginQueryLicenseNamespacesDelegate == null)) {
                this.onBeginQueryLicenseNamespacesDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryLicenseNamespaces);
            }
            if ((this.onEndQueryLicenseNamespacesDelegate == null)) {
                this.onEndQueryLicenseNamespacesDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryLicenseNamespaces);
            }
            if ((this.onQueryLicenseNamespacesCompletedDelegate == null)) {
                this.onQueryLicenseNamespacesCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryLicenseNamespacesCompleted);
            }
            // Two-element input array, matching the indices 0 and 1 read in
            // OnBeginQueryLicenseNamespaces.
            base.InvokeAsync(this.onBeginQueryLicenseNamespacesDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken}, this.onEndQueryLicenseNamespacesDelegate, this.onQueryLicenseNamespacesCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Takes the same credentials plus productLineID and returns only an ID array through
        /// retLicenseNamespaceIDs, with no names array.
        /// </summary>
        public bool QueryLicenseNamespacesForProductLine(out WebULMHostQueryLicenseNamespacesForProductLineErrorEnum error, out long[] retLicenseNamespaceIDs, long employeeID, byte[] employeeSecurityToken, long productLineID) {
            return base.Channel.QueryLicenseNamespacesForProductLine(out error, out retLicenseNamespaceIDs, employeeID, employeeSecurityToken, productLineID);
        }
        
        /// <summary>
        /// Begin half of QueryLicenseNamespacesForProductLine. The productLineID travels with the
        /// credentials, and the outputs wait for the End call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryLicenseNamespacesForProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryLicenseNamespacesForProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }
        
        /// <summary>
        /// Returns the bool and fills error and the ID array from the completed call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryLicenseNamespacesForProductLine(out WebULMHostQueryLicenseNamespacesForProductLineErrorEnum error, out long[] retLicenseNamespaceIDs, System.IAsyncResult result) {
            return base.Channel.EndQueryLicenseNamespacesForProductLine(out error, out retLicenseNamespaceIDs, result);
        }
        
        /// <summary>
        /// employeeID at index 0 and productLineID at index 2 are both long. Swapping them in the
        /// Async array would pass every cast and quietly send each ID as the other parameter.
        /// </summary>
        private System.IAsyncResult OnBeginQueryLicenseNamespacesForProductLine(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            // Reads productLineID from slot 2, after the token.
            long productLineID = ((long)(inValues[2]));
            return this.BeginQueryLicenseNamespacesForProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }
        
        private object[] OnEndQueryLicenseNamespacesForProductLine(System.IAsyncResult result) {
            WebULMHostQueryLicenseNamespacesForProductLineErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostQueryLicenseNamespacesForProductLineErrorEnum>();
            // Starts as null, the default for long[], until the End call assigns the returned
            // array.
            long[] retLicenseNamespaceIDs = this.GetDefaultValueForInitialization<long[]>();
            bool retVal = this.EndQueryLicenseNamespacesForProductLine(out error, out retLicenseNamespaceIDs, result);
            // Three Results entries, {error, IDs, bool}, with the bool at index 2.
            return new object[] {
                    error,
                    retLicenseNamespaceIDs,
                    retVal};
        }
        
        /// <summary>
        /// Raises QueryLicenseNamespacesForProductLineCompleted with this client as sender; with no
        /// subscriber the results are dropped.
        /// </summary>
        private void OnQueryLicenseNamespacesForProductLineCompleted(object state) {
            if ((this.QueryLicenseNamespacesForProductLineCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.QueryLicenseNamespacesForProductLineCompleted(this, new QueryLicenseNamespacesForProductLineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState; productLineID passes through unchanged.
        /// </summary>
        public void QueryLicenseNamespacesForProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID) {
            this.QueryLicenseNamespacesForProductLineAsync(employeeID, employeeSecurityToken, productLineID, null);
        }
        
        /// <summary>
        /// Builds the begin, end and completion delegates on first use and reuses them afterwards.
        /// </summary>
        public void QueryLicenseNamespacesForProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, object userState) {
            if ((this.onBeginQueryLicenseNamespacesForProductLineDelegate == null)) {
                this.onBeginQueryLicenseNamespacesForProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryLicenseNamespacesForProductLine);
            }
            if ((this.onEndQueryLicenseNamespacesForProductLineDelegate == null)) {
                this.onEndQueryLicenseNamespacesForProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryLicenseNamespacesForProductLine);
            }
            if ((this.onQueryLicenseNamespacesForProductLineCompletedDelegate == null)) {
                this.onQueryLicenseNamespacesForProductLineCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryLicenseNamespacesForProductLineCompleted);
            }
            // Packs employeeID, token and productLineID at indices 0, 1 and 2, the positions
            // OnBeginQueryLicenseNamespacesForProductLine reads.
            base.InvokeAsync(this.onBeginQueryLicenseNamespacesForProductLineDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productLineID}, this.onEndQueryLicenseNamespacesForProductLineDelegate, this.onQueryLicenseNamespacesForProductLineCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Returns nothing but the bool and the error code; the two IDs are inputs only.
        /// </summary>
        public bool AssociateLicenseNamespaceWithProductLine(out WebULMHostAssociateLicenseNamespaceWithProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long licenseNamespaceID) {
            return base.Channel.AssociateLicenseNamespaceWithProductLine(out error, employeeID, employeeSecurityToken, productLineID, licenseNamespaceID);
        }
        
        /// <summary>
        /// Starts the call without blocking; the caller collects the bool and error later through
        /// EndAssociateLicenseNamespaceWithProductLine.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAssociateLicenseNamespaceWithProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long licenseNamespaceID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAssociateLicenseNamespaceWithProductLine(employeeID, employeeSecurityToken, productLineID, licenseNamespaceID, callback, asyncState);
        }
        
        /// <summary>
        /// Has a single out parameter, error, plus the bool result.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAssociateLicenseNamespaceWithProductLine(out WebULMHostAssociateLicenseNamespaceWithProductLineErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndAssociateLicenseNamespaceWithProductLine(out error, result);
        }
        
        /// <summary>
        /// productLineID is read from index 2 and licenseNamespaceID from index 3, and both are
        /// long. Their order in AssociateLicenseNamespaceWithProductLineAsync must match exactly,
        /// because swapping them passes every cast and sends each ID in the other's parameter.
        /// </summary>
        private System.IAsyncResult OnBeginAssociateLicenseNamespaceWithProductLine(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            long licenseNamespaceID = ((long)(inValues[3]));
            return this.BeginAssociateLicenseNamespaceWithProductLine(employeeID, employeeSecurityToken, productLineID, licenseNamespaceID, callback, asyncState);
        }
        
        private object[] OnEndAssociateLicenseNamespaceWithProductLine(System.IAsyncResult result) {
            // The enum's default is its zero value, which End replaces before the array is built.
            WebULMHostAssociateLicenseNamespaceWithProductLineErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostAssociateLicenseNamespaceWithProductLineErrorEnum>();
            bool retVal = this.EndAssociateLicenseNamespaceWithProductLine(out error, result);
            // Only two Results entries here, {error, bool}, so the bool is at index 1.
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Converts the completed state into
        /// AssociateLicenseNamespaceWithProductLineCompletedEventArgs and raises the event if
        /// anyone is subscribed.
        /// </summary>
        private void OnAssociateLicenseNamespaceWithProductLineCompleted(object state) {
            if ((this.AssociateLicenseNamespaceWithProductLineCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.AssociateLicenseNamespaceWithProductLineCompleted(this, new AssociateLicenseNamespaceWithProductLineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState; both IDs pass through in the same order.
        /// </summary>
        public void AssociateLicenseNamespaceWithProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, long licenseNamespaceID) {
            this.AssociateLicenseNamespaceWithProductLineAsync(employeeID, employeeSecurityToken, productLineID, licenseNamespaceID, null);
        }
        
        /// <summary>
        /// Event-based entry point: it returns at once, and the outcome arrives only through
        /// AssociateLicenseNamespaceWithProductLineCompleted.
        /// </summary>
        public void AssociateLicenseNamespaceWithProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, long licenseNamespaceID, object userState) {
            if ((this.onBeginAssociateLicenseNamespaceWithProductLineDelegate == null)) {
                this.onBeginAssociateLicenseNamespaceWithProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAssociateLicenseNamespaceWithProductLine);
            }
            if ((this.onEndAssociateLicenseNamespaceWithProductLineDelegate == null)) {
                this.onEndAssociateLicenseNamespaceWithProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAssociateLicenseNamespaceWithProductLine);
            }
            if ((this.onAssociateLicenseNamespaceWithProductLineCompletedDelegate == null)) {
                this.onAssociateLicenseNamespaceWithProductLineCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAssociateLicenseNamespaceWithProductLineCompleted);
            }
            // Four inputs in the order productLineID then licenseNamespaceID, matching slots 2 and
            // 3 in OnBeginAssociateLicenseNamespaceWithProductLine.
            base.InvokeAsync(this.onBeginAssociateLicenseNamespaceWithProductLineDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productLineID,
                        licenseNamespaceID}, this.onEndAssociateLicenseNamespaceWithProductLineDelegate, this.onAssociateLicenseNamespaceWithProductLineCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Ten inputs: the two credentials, six strings, a directory type and upgradableProductID.
        /// The result comes back with error and retProductUpgradeID. The strings are forwarded
        /// without any checks here.
        /// </summary>
        public bool AddProductUpgrade(out WebULMHostAddProductUpgradeErrorEnum error, out long retProductUpgradeID, long employeeID, byte[] employeeSecurityToken, string productCode, string name, string version, string msiFilename, string customInstallArgs, WebULMHostInstallDirectoryTypeEnum directoryType, string relativeInstallDirectory, long upgradableProductID) {
            return base.Channel.AddProductUpgrade(out error, out retProductUpgradeID, employeeID, employeeSecurityToken, productCode, name, version, msiFilename, customInstallArgs, directoryType, relativeInstallDirectory, upgradableProductID);
        }
        
        /// <summary>
        /// Begin half of AddProductUpgrade, taking all ten inputs; the new ID and error come back
        /// only through EndAddProductUpgrade.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddProductUpgrade(long employeeID, byte[] employeeSecurityToken, string productCode, string name, string version, string msiFilename, string customInstallArgs, WebULMHostInstallDirectoryTypeEnum directoryType, string relativeInstallDirectory, long upgradableProductID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddProductUpgrade(employeeID, employeeSecurityToken, productCode, name, version, msiFilename, customInstallArgs, directoryType, relativeInstallDirectory, upgradableProductID, callback, asyncState);
        }
        
        /// <summary>
        /// Fills error and retProductUpgradeID from the finished call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddProductUpgrade(out WebULMHostAddProductUpgradeErrorEnum error, out long retProductUpgradeID, System.IAsyncResult result) {
            return base.Channel.EndAddProductUpgrade(out error, out retProductUpgradeID, result);
        }
        
        /// <summary>
        /// Reads ten slots, 0 through 9. The strings at indices 2 through 6 and at index 8 share
        /// one type, so any reordering among them in AddProductUpgradeAsync passes the casts and
        /// sends a string as the wrong field.
        /// </summary>
        private System.IAsyncResult OnBeginAddProductUpgrade(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            string productCode = ((string)(inValues[2]));
            string name = ((string)(inValues[3]));
            string version = ((string)(inValues[4]));
            string msiFilename = ((string)(inValues[5]));
            string customInstallArgs = ((string)(inValues[6]));
            // Unboxing into WebULMHostInstallDirectoryTypeEnum works because
            // AddProductUpgradeAsync boxes the typed directoryType parameter into slot 7.
            WebULMHostInstallDirectoryTypeEnum directoryType = ((WebULMHostInstallDirectoryTypeEnum)(inValues[7]));
            string relativeInstallDirectory = ((string)(inValues[8]));
            // upgradableProductID comes last, at index 9, and must be a boxed long like employeeID
            // at index 0.
            long upgradableProductID = ((long)(inValues[9]));
            return this.BeginAddProductUpgrade(employeeID, employeeSecurityToken, productCode, name, version, msiFilename, customInstallArgs, directoryType, relativeInstallDirectory, upgradableProductID, callback, asyncState);
        }
        
        private object[] OnEndAddProductUpgrade(System.IAsyncResult result) {
            WebULMHostAddProductUpgradeErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostAddProductUpgradeErrorEnum>();
            // Starts at default(long), which is 0, until End assigns the ID.
            long retProductUpgradeID = this.GetDefaultValueForInitialization<long>();
            bool retVal = this.EndAddProductUpgrade(out error, out retProductUpgradeID, result);
            // Results is {error, retProductUpgradeID, bool}. An upgrade ID of 7 with a true result
            // gives {error, 7L, true}.
            return new object[] {
                    error,
                    retProductUpgradeID,
                    retVal};
        }
        
        /// <summary>
        /// Raises AddProductUpgradeCompleted with the results when there is a subscriber.
        /// </summary>
        private void OnAddProductUpgradeCompleted(object state) {
            if ((this.AddProductUpgradeCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.AddProductUpgradeCompleted(this, new AddProductUpgradeCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState; all ten inputs are forwarded unchanged.
        /// </summary>
        public void AddProductUpgradeAsync(long employeeID, byte[] employeeSecurityToken, string productCode, string name, string version, string msiFilename, string customInstallArgs, WebULMHostInstallDirectoryTypeEnum directoryType, string relativeInstallDirectory, long upgradableProductID) {
            this.AddProductUpgradeAsync(employeeID, employeeSecurityToken, productCode, name, version, msiFilename, customInstallArgs, directoryType, relativeInstallDirectory, upgradableProductID, null);
        }
        
        /// <summary>
        /// Builds the three delegates on the first call, then queues the operation through
        /// InvokeAsync with the packed inputs.
        /// </summary>
        public void AddProductUpgradeAsync(long employeeID, byte[] employeeSecurityToken, string productCode, string name, string version, string msiFilename, string customInstallArgs, WebULMHostInstallDirectoryTypeEnum directoryType, string relativeInstallDirectory, long upgradableProductID, object userState) {
            if ((this.onBeginAddProductUpgradeDelegate == null)) {
                this.onBeginAddProductUpgradeDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddProductUpgrade);
            }
            if ((this.onEndAddProductUpgradeDelegate == null)) {
                this.onEndAddProductUpgradeDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddProductUpgrade);
            }
            if ((this.onAddProductUpgradeCompletedDelegate == null)) {
                this.onAddProductUpgradeCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddProductUpgradeCompleted);
            }
            // Ten values in the exact order OnBeginAddProductUpgrade reads them. Adding a
            // parameter means extending this array and the unpacking indices together.
            base.InvokeAsync(this.onBeginAddProductUpgradeDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productCode,
                        name,
                        version,
                        msiFilename,
                        customInstallArgs,
                        directoryType,
                        relativeInstallDirectory,
                        upgradableProductID}, this.onEndAddProductUpgradeDelegate, this.onAddProductUpgradeCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Takes only the ID of the upgrade to remove. The outcome is the bool and the error code,
        /// with no other out value.
        /// </summary>
        public bool RemoveProductUpgrade(out WebULMHostRemoveProductUpgradeErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productUpgradeID) {
            return base.Channel.RemoveProductUpgrade(out error, employeeID, employeeSecurityToken, productUpgradeID);
        }
        
        /// <summary>
        /// Starts the removal without blocking; the caller finishes it with
        /// EndRemoveProductUpgrade.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRemoveProductUpgrade(long employeeID, byte[] employeeSecurityToken, long productUpgradeID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRemoveProductUpgrade(employeeID, employeeSecurityToken, productUpgradeID, callback, asyncState);
        }
        
        /// <summary>
        /// Returns the bool and error from the completed removal call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRemoveProductUpgrade(out WebULMHostRemoveProductUpgradeErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRemoveProductUpgrade(out error, result);
        }
        
        /// <summary>
        /// Three slots: employee ID, token and productUpgradeID at index 2.
        /// </summary>
        private System.IAsyncResult OnBeginRemoveProductUpgrade(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productUpgradeID = ((long)(inValues[2]));
            return this.BeginRemoveProductUpgrade(employeeID, employeeSecurityToken, productUpgradeID, callback, asyncState);
        }
        
        private object[] OnEndRemoveProductUpgrade(System.IAsyncResult result) {
            WebULMHostRemoveProductUpgradeErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostRemoveProductUpgradeErrorEnum>();
            // If End throws, InvokeAsync reports the exception as Error and this array is never
            // built.
            bool retVal = this.EndRemoveProductUpgrade(out error, result);
            // Two Results entries, {error, bool}, with the bool at index 1, as in the associate
            // operation.
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises RemoveProductUpgradeCompleted on the captured context when a handler is attached.
        /// </summary>
        private void OnRemoveProductUpgradeCompleted(object state) {
            if ((this.RemoveProductUpgradeCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.RemoveProductUpgradeCompleted(this, new RemoveProductUpgradeCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState.
        /// </summary>
        public void RemoveProductUpgradeAsync(long employeeID, byte[] employeeSecurityToken, long productUpgradeID) {
            this.RemoveProductUpgradeAsync(employeeID, employeeSecurityToken, productUpgradeID, null);
        }
        
        /// <summary>
        /// Event-based removal; it returns at once and reports only through
        /// RemoveProductUpgradeCompleted.
        /// </summary>
        public void RemoveProductUpgradeAsync(long employeeID, byte[] employeeSecurityToken, long productUpgradeID, object userState) {
            if ((this.onBeginRemoveProductUpgradeDelegate == null)) {
                this.onBeginRemoveProductUpgradeDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginRemoveProductUpgrade);
            }
            if ((this.onEndRemoveProductUpgradeDelegate == null)) {
                this.onEndRemoveProductUpgradeDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndRemoveProductUpgrade);
            }
            if ((this.onRemoveProductUpgradeCompletedDelegate == null)) {
                this.onRemoveProductUpgradeCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRemoveProductUpgradeCompleted);
            }
            // Places productUpgradeID at index 2 to match OnBeginRemoveProductUpgrade.
            base.InvokeAsync(this.onBeginRemoveProductUpgradeDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productUpgradeID}, this.onEndRemoveProductUpgradeDelegate, this.onRemoveProductUpgradeCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Removes by upgradableProductID. It has the same shape as RemoveProductUpgrade:
        /// credentials plus one ID in, the bool and error out.
        /// </summary>
        public bool RemoveUpgradableProduct(out WebULMHostRemoveUpgradableProductErrorEnum error, long employeeID, byte[] employeeSecurityToken, long upgradableProductID) {
            return base.Channel.RemoveUpgradableProduct(out error, employeeID, employeeSecurityToken, upgradableProductID);
        }
        
        /// <summary>
        /// Starts the call; the outputs come back from EndRemoveUpgradableProduct with the returned
        /// IAsyncResult.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRemoveUpgradableProduct(long employeeID, byte[] employeeSecurityToken, long upgradableProductID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRemoveUpgradableProduct(employeeID, employeeSecurityToken, upgradableProductID, callback, asyncState);
        }
        
        /// <summary>
        /// Fills error from the finished call and returns its bool.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRemoveUpgradableProduct(out WebULMHostRemoveUpgradableProductErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRemoveUpgradableProduct(out error, result);
        }
        
        /// <summary>
        /// Reads upgradableProductID from index 2 as a boxed long.
        /// </summary>
        private System.IAsyncResult OnBeginRemoveUpgradableProduct(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long upgradableProductID = ((long)(inValues[2]));
            return this.BeginRemoveUpgradableProduct(employeeID, employeeSecurityToken, upgradableProductID, callback, asyncState);
        }
        
        /// <summary>
        /// Builds the two-entry {error, bool} Results array from the End call.
        /// </summary>
        private object[] OnEndRemoveUpgradableProduct(System.IAsyncResult result) {
            WebULMHostRemoveUpgradableProductErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostRemoveUpgradableProductErrorEnum>();
            bool retVal = this.EndRemoveUpgradableProduct(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises RemoveUpgradableProductCompleted when subscribed; otherwise the results are
        /// dropped.
        /// </summary>
        private void OnRemoveUpgradableProductCompleted(object state) {
            if ((this.RemoveUpgradableProductCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.RemoveUpgradableProductCompleted(this, new RemoveUpgradableProductCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload with a null userState.
        /// </summary>
        public void RemoveUpgradableProductAsync(long employeeID, byte[] employeeSecurityToken, long upgradableProductID) {
            this.RemoveUpgradableProductAsync(employeeID, employeeSecurityToken, upgradableProductID, null);
        }
        
        /// <summary>
        /// Reuses the cached begin, end and completion delegates after the first call, then queues
        /// the operation.
        /// </summary>
        public void RemoveUpgradableProductAsync(long employeeID, byte[] employeeSecurityToken, long upgradableProductID, object userState) {
            if ((this.onBeginRemoveUpgradableProductDelegate == null)) {
                this.onBeginRemoveUpgradableProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginRemoveUpgradableProduct);
            }
            if ((this.onEndRemoveUpgradableProductDelegate == null)) {
                this.onEndRemoveUpgradableProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndRemoveUpgradableProduct);
            }
            if ((this.onRemoveUpgradableProductCompletedDelegate == null)) {
                this.onRemoveUpgradableProductCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRemoveUpgradableProductCompleted);
            }
            // Three inputs in the order OnBeginRemoveUpgradableProduct expects.
            base.InvokeAsync(this.onBeginRemoveUpgradableProductDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        upgradableProductID}, this.onEndRemoveUpgradableProductDelegate, this.onRemoveUpgradableProductCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Ten inputs after the two out parameters. processestoWatchXML is forwarded as a plain
        /// string that this method neither parses nor validates. The bool, error and
        /// retUpgradableProductID come back from the service unchanged.
        /// </summary>
        public bool AddUpgradableProduct(out WebULMHostAddUpgradableProductErrorEnum error, out long retUpgradableProductID, long employeeID, byte[] employeeSecurityToken, string name, string version, string productCode, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, long productID) {
            return base.Channel.AddUpgradableProduct(out error, out retUpgradableProductID, employeeID, employeeSecurityToken, name, version, productCode, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML, productID);
        }
    }
}
