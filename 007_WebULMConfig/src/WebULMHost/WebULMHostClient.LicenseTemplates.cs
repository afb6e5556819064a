/*
 * Client-side proxy operations for a remote licensing service. They cover product upgrade queries,
 * approvable product queries, license templates (add, remove, list) and per-product-line employee
 * generation rights. Each operation comes in three forms: a blocking call that forwards to the
 * channel, a Begin/End pair for the IAsyncResult pattern, and an event-based XxxAsync method. The
 * event form hands ClientBase.InvokeAsync three delegates: an OnBegin adapter that unpacks a boxed
 * argument array and calls Begin, an OnEnd adapter that calls End and packs the outputs into an
 * object array, and an OnCompleted callback that wraps that array in typed event args and raises
 * the matching event. The three delegates for each operation are created on first use, stored in
 * instance fields and reused by later calls on the same client.
 */
namespace WebULMConfig.WebULMHost {
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        
        /// <summary>
        /// End step for the upgradable-product query, run by ClientBase once the call finishes. It
        /// completes the call and packs the error, the upgrade infos and the returned flag, in that
        /// order, into the array that InvokeAsync hands to the completed event as Results.
        /// </summary>
        private object[] OnEndQueryProductUpgradesForUpgradableProduct(System.IAsyncResult result) {
            // Both locals start at default values (the enum's default and a null array) only so
            // they are definitely assigned; End overwrites both through its out parameters.
            WebULMHostQueryProductUpgradesForUpgradableProductErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostQueryProductUpgradesForUpgradableProductErrorEnum>();
            WebULMHostProductUpgradeInfo[] retProductUpgradeInfos = this.GetDefaultValueForInitialization<WebULMHostProductUpgradeInfo[]>();
            // If End throws, for example on a fault, timeout or communication error, the exception
            // leaves this method and InvokeAsync reports it through the completed event's Error
            // instead of a result array.
            bool retVal = this.EndQueryProductUpgradesForUpgradableProduct(out retError, out retProductUpgradeInfos, result);
            // Position matters because the event args get this array unchanged: index 0 is the
            // error enum, index 1 the upgrade infos, index 2 the boolean. Reordering here shifts
            // what every slot holds.
            return new object[] {
                    retError,
                    retProductUpgradeInfos,
                    retVal};
        }
        
        /// <summary>
        /// InvokeAsync posts this through the synchronization context captured at start, so under a
        /// UI context the handlers run on that thread. With no handler attached nothing is raised,
        /// so the outcome of the call, including any error, goes unseen.
        /// </summary>
        private void OnQueryProductUpgradesForUpgradableProductCompleted(object state) {
            if ((this.queryProductUpgradesForUpgradableProductCompleted != null)) {
                // The state is the InvokeAsyncCompletedEventArgs built by ClientBase. The cast
                // holds because this method is only registered as the completion callback passed
                // to InvokeAsync.
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                // Results, Error, Cancelled and UserState are copied as they arrived into the
                // operation-specific args type, so subscribers get typed access to the outputs.
                this.queryProductUpgradesForUpgradableProductCompleted(this, new QueryProductUpgradesForUpgradableProductCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that starts the call with a null user state, so handlers cannot tell concurrent
        /// calls made through it apart by UserState.
        /// </summary>
        public void QueryProductUpgradesForUpgradableProductAsync(long upgradableProductID) {
            this.QueryProductUpgradesForUpgradableProductAsync(upgradableProductID, null);
        }
        
        /// <summary>
        /// Each of the three delegates is built only when its field is still null. Repeated calls
        /// therefore reuse the same instances instead of allocating new ones.
        /// </summary>
        public void QueryProductUpgradesForUpgradableProductAsync(long upgradableProductID, object userState) {
            if ((this.onBeginQueryProductUpgradesForUpgradableProductDelegate == null)) {
                this.onBeginQueryProductUpgradesForUpgradableProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryProductUpgradesForUpgradableProduct);
            }
            if ((this.onEndQueryProductUpgradesForUpgradableProductDelegate == null)) {
                this.onEndQueryProductUpgradesForUpgradableProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryProductUpgradesForUpgradableProduct);
            }
            if ((this.onQueryProductUpgradesForUpgradableProductCompletedDelegate == null)) {
                this.onQueryProductUpgradesForUpgradableProductCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryProductUpgradesForUpgradableProductCompleted);
            }
            // The ID is boxed as a long into the inValues array given to the begin delegate.
            // userState comes back unchanged as the event's UserState.
            base.InvokeAsync(this.onBeginQueryProductUpgradesForUpgradableProductDelegate, new object[] {
                    upgradableProductID}, this.onEndQueryProductUpgradesForUpgradableProductDelegate, this.onQueryProductUpgradesForUpgradableProductCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Blocking call: the current thread waits for the reply, and any communication exception
        /// reaches the caller directly. The error and return value are passed back exactly as the
        /// channel produced them.
        /// </summary>
        public bool QueryProductUpgrades(out WebULMHostQueryProductUpgradesErrorEnum error, out WebULMHostProductUpgradeInfo[] retProductUpgradeInfos) {
            return base.Channel.QueryProductUpgrades(out error, out retProductUpgradeInfos);
        }
        
        /// <summary>
        /// Begin half of the IAsyncResult pattern; the returned result must later go to
        /// EndQueryProductUpgrades to get the outputs. The attribute hides this member in editors
        /// unless advanced members are shown.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryProductUpgrades(System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryProductUpgrades(callback, asyncState);
        }
        
        /// <summary>
        /// Completes a call started by BeginQueryProductUpgrades. It waits if the operation has not
        /// finished and rethrows any fault or communication exception raised during it.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryProductUpgrades(out WebULMHostQueryProductUpgradesErrorEnum error, out WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryProductUpgrades(out error, out retProductUpgradeInfos, result);
        }
        
        /// <summary>
        /// The operation takes no input, so inValues is ignored; it is null when the call starts
        /// from QueryProductUpgradesAsync.
        /// </summary>
        private System.IAsyncResult OnBeginQueryProductUpgrades(object[] inValues, System.AsyncCallback callback, object asyncState) {
            return this.BeginQueryProductUpgrades(callback, asyncState);
        }
        
        /// <summary>
        /// Same packing as the other end adapters: error at index 0, upgrade infos at 1, boolean at
        /// 2.
        /// </summary>
        private object[] OnEndQueryProductUpgrades(System.IAsyncResult result) {
            WebULMHostQueryProductUpgradesErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostQueryProductUpgradesErrorEnum>();
            WebULMHostProductUpgradeInfo[] retProductUpgradeInfos = this.GetDefaultValueForInitialization<WebULMHostProductUpgradeInfo[]>();
            bool retVal = this.EndQueryProductUpgrades(out retError, out retProductUpgradeInfos, result);
            return new object[] {
                    retError,
                    retProductUpgradeInfos,
                    retVal};
        }
        
        /// <summary>
        /// Raises queryProductUpgradesCompleted only when a handler is attached, converting
        /// ClientBase's generic args into the typed args for this operation.
        /// </summary>
        private void OnQueryProductUpgradesCompleted(object state) {
            if ((this.queryProductUpgradesCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryProductUpgradesCompleted(this, new QueryProductUpgradesCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Starts the parameterless query with a null user state.
        /// </summary>
        public void QueryProductUpgradesAsync() {
            this.QueryProductUpgradesAsync(null);
        }
        
        /// <summary>
        /// The delegates are cached just as for the other operations, so after the first call this
        /// method only invokes the base class.
        /// </summary>
        public void QueryProductUpgradesAsync(object userState) {
            if ((this.onBeginQueryProductUpgradesDelegate == null)) {
                this.onBeginQueryProductUpgradesDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryProductUpgrades);
            }
            if ((this.onEndQueryProductUpgradesDelegate == null)) {
                this.onEndQueryProductUpgradesDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryProductUpgrades);
            }
            if ((this.onQueryProductUpgradesCompletedDelegate == null)) {
                this.onQueryProductUpgradesCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryProductUpgradesCompleted);
            }
            // null is passed as inValues because the operation has no arguments, and
            // OnBeginQueryProductUpgrades never reads it.
            base.InvokeAsync(this.onBeginQueryProductUpgradesDelegate, null, this.onEndQueryProductUpgradesDelegate, this.onQueryProductUpgradesCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Sends the caller's ID, the security token bytes and the order type. The token array is
        /// handed to the channel as given, with no check or copy here.
        /// </summary>
        public bool QueryApprovableProducts(out WebULMHostQueryApprovableProductsErrorEnum error, out WebULMHostProductInfo2[] retProductInfos, long employeeOrUserID, byte[] securityToken, WebULMHostOrderTypeEnum2 orderType) {
            return base.Channel.QueryApprovableProducts(out error, out retProductInfos, employeeOrUserID, securityToken, orderType);
        }
        
        /// <summary>
        /// Asynchronous start of the approvable-products query. Its IAsyncResult must be passed to
        /// EndQueryApprovableProducts to get the error, the product infos and the flag.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryApprovableProducts(long employeeOrUserID, byte[] securityToken, WebULMHostOrderTypeEnum2 orderType, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryApprovableProducts(employeeOrUserID, securityToken, orderType, callback, asyncState);
        }
        
        /// <summary>
        /// Finishes the approvable-products query. Exceptions raised during the call surface here
        /// rather than in the Begin call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryApprovableProducts(out WebULMHostQueryApprovableProductsErrorEnum error, out WebULMHostProductInfo2[] retProductInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryApprovableProducts(out error, out retProductInfos, result);
        }
        
        /// <summary>
        /// Unpacks inValues in the order QueryApprovableProductsAsync built it: ID, token, order
        /// type. Each cast must match the boxed type exactly; unboxing a boxed int as long, for
        /// instance, throws InvalidCastException.
        /// </summary>
        private System.IAsyncResult OnBeginQueryApprovableProducts(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            // The cast back to the enum works because index 2 holds the boxed enum value the
            // caller supplied.
            WebULMHostOrderTypeEnum2 orderType = ((WebULMHostOrderTypeEnum2)(inValues[2]));
            return this.BeginQueryApprovableProducts(employeeOrUserID, securityToken, orderType, callback, asyncState);
        }
        
        /// <summary>
        /// Packs the results as error, product infos, boolean. The product array stays null only if
        /// End does not assign it.
        /// </summary>
        private object[] OnEndQueryApprovableProducts(System.IAsyncResult result) {
            WebULMHostQueryApprovableProductsErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostQueryApprovableProductsErrorEnum>();
            WebULMHostProductInfo2[] retProductInfos = this.GetDefaultValueForInitialization<WebULMHostProductInfo2[]>();
            bool retVal = this.EndQueryApprovableProducts(out retError, out retProductInfos, result);
            return new object[] {
                    retError,
                    retProductInfos,
                    retVal};
        }
        
        /// <summary>
        /// Typed wrapper for the approvable-products completion. The results array passes through
        /// untouched, so the args' view of it depends on the packing order in
        /// OnEndQueryApprovableProducts.
        /// </summary>
        private void OnQueryApprovableProductsCompleted(object state) {
            if ((this.queryApprovableProductsCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryApprovableProductsCompleted(this, new QueryApprovableProductsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Forwards with a null user state, so all calls through this overload look alike to
        /// handlers.
        /// </summary>
        public void QueryApprovableProductsAsync(long employeeOrUserID, byte[] securityToken, WebULMHostOrderTypeEnum2 orderType) {
            this.QueryApprovableProductsAsync(employeeOrUserID, securityToken, orderType, null);
        }
        
        /// <summary>
        /// Stores the begin, end and completion delegates on first use, then starts the operation
        /// through ClientBase, which runs Begin and End and posts completion back to the captured
        /// context.
        /// </summary>
        public void QueryApprovableProductsAsync(long employeeOrUserID, byte[] securityToken, WebULMHostOrderTypeEnum2 orderType, object userState) {
            if ((this.onBeginQueryApprovableProductsDelegate == null)) {
                this.onBeginQueryApprovableProductsDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryApprovableProducts);
            }
            if ((this.onEndQueryApprovableProductsDelegate == null)) {
                this.onEndQueryApprovableProductsDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryApprovableProducts);
            }
            if ((this.onQueryApprovableProductsCompletedDelegate == null)) {
                this.onQueryApprovableProductsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryApprovableProductsCompleted);
            }
            // This array's order is the contract with OnBeginQueryApprovableProducts, which reads
            // index 0 as long, 1 as byte[] and 2 as the order type enum.
            base.InvokeAsync(this.onBeginQueryApprovableProductsDelegate, new object[] {
                    employeeOrUserID,
                    securityToken,
                    orderType}, this.onEndQueryApprovableProductsDelegate, this.onQueryApprovableProductsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// The new template's ID comes back through retLicenseTemplateID along with the error. The
        /// product line, name, description and license XML string go to the channel unchanged.
        /// </summary>
        public bool AddLicenseTemplate(out WebULMHostAddLicenseTemplateErrorEnum error, out long retLicenseTemplateID, long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, string licenseXML) {
            return base.Channel.AddLicenseTemplate(out error, out retLicenseTemplateID, employeeID, employeeSecurityToken, productLineID, name, description, licenseXML);
        }
        
        /// <summary>
        /// Begin form of template creation. It takes the same six inputs as the blocking call, and
        /// the outputs come only from EndAddLicenseTemplate.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddLicenseTemplate(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, string licenseXML, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddLicenseTemplate(employeeID, employeeSecurityToken, productLineID, name, description, licenseXML, callback, asyncState);
        }
        
        /// <summary>
        /// Returns the new template's ID and the error for a call started with
        /// BeginAddLicenseTemplate.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddLicenseTemplate(out WebULMHostAddLicenseTemplateErrorEnum error, out long retLicenseTemplateID, System.IAsyncResult result) {
            return base.Channel.EndAddLicenseTemplate(out error, out retLicenseTemplateID, result);
        }
        
        /// <summary>
        /// Unpacks six arguments in the order AddLicenseTemplateAsync packed them. A null name,
        /// description or XML passes the string casts as null, while null in a long slot throws on
        /// unboxing.
        /// </summary>
        private System.IAsyncResult OnBeginAddLicenseTemplate(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            string name = ((string)(inValues[3]));
            string description = ((string)(inValues[4]));
            string licenseXML = ((string)(inValues[5]));
            return this.BeginAddLicenseTemplate(employeeID, employeeSecurityToken, productLineID, name, description, licenseXML, callback, asyncState);
        }
        
        /// <summary>
        /// The result array is error, new template ID, boolean. The ID holds 0 only until End
        /// assigns it.
        /// </summary>
        private object[] OnEndAddLicenseTemplate(System.IAsyncResult result) {
            WebULMHostAddLicenseTemplateErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostAddLicenseTemplateErrorEnum>();
            long retLicenseTemplateID = this.GetDefaultValueForInitialization<long>();
            bool retVal = this.EndAddLicenseTemplate(out retError, out retLicenseTemplateID, result);
            return new object[] {
                    retError,
                    retLicenseTemplateID,
                    retVal};
        }
        
        /// <summary>
        /// Raises addLicenseTemplateCompleted with typed args built from ClientBase's completion
        /// data, and does nothing when no handler is attached.
        /// </summary>
        private void OnAddLicenseTemplateCompleted(object state) {
            if ((this.addLicenseTemplateCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.addLicenseTemplateCompleted(this, new AddLicenseTemplateCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that starts template creation with a null user state.
        /// </summary>
        public void AddLicenseTemplateAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, string licenseXML) {
            this.AddLicenseTemplateAsync(employeeID, employeeSecurityToken, productLineID, name, description, licenseXML, null);
        }
        
        /// <summary>
        /// Caches the three delegates for template creation on first use, then packs the inputs and
        /// starts the call.
        /// </summary>
        public void AddLicenseTemplateAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, string licenseXML, object userState) {
            if ((this.onBeginAddLicenseTemplateDelegate == null)) {
                this.onBeginAddLicenseTemplateDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddLicenseTemplate);
            }
            if ((this.onEndAddLicenseTemplateDelegate == null)) {
                this.onEndAddLicenseTemplateDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddLicenseTemplate);
            }
            if ((this.onAddLicenseTemplateCompletedDelegate == null)) {
                this.onAddLicenseTemplateCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddLicenseTemplateCompleted);
            }
            // The argument order here must match the indexes OnBeginAddLicenseTemplate reads: 0
            // employee ID, 1 token, 2 product line, 3 name, 4 description, 5 XML. Swapping name
            // and description would still cast cleanly and send them reversed.
            base.InvokeAsync(this.onBeginAddLicenseTemplateDelegate, new object[] {
                    employeeID,
                    employeeSecurityToken,
                    productLineID,
                    name,
                    description,
                    licenseXML}, this.onEndAddLicenseTemplateDelegate, this.onAddLicenseTemplateCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Removal returns no data beyond the error enum and the boolean.
        /// </summary>
        public bool RemoveLicenseTemplate(out WebULMHostRemoveLicenseTemplateErrorEnum error, long employeeID, byte[] employeeSecurityToken, long licenseTemplateID) {
            return base.Channel.RemoveLicenseTemplate(out error, employeeID, employeeSecurityToken, licenseTemplateID);
        }
        
        /// <summary>
        /// Starts template removal asynchronously; the outcome is only read by
        /// EndRemoveLicenseTemplate.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRemoveLicenseTemplate(long employeeID, byte[] employeeSecurityToken, long licenseTemplateID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRemoveLicenseTemplate(employeeID, employeeSecurityToken, licenseTemplateID, callback, asyncState);
        }
        
        /// <summary>
        /// Produces only the error and the flag, matching the blocking removal call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRemoveLicenseTemplate(out WebULMHostRemoveLicenseTemplateErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRemoveLicenseTemplate(out error, result);
        }
        
        /// <summary>
        /// Reads the ID, token and template ID at indexes 0 to 2, in the order
        /// RemoveLicenseTemplateAsync packs them.
        /// </summary>
        private System.IAsyncResult OnBeginRemoveLicenseTemplate(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long licenseTemplateID = ((long)(inValues[2]));
            return this.BeginRemoveLicenseTemplate(employeeID, employeeSecurityToken, licenseTemplateID, callback, asyncState);
        }
        
        /// <summary>
        /// A two-element result, error at 0 and boolean at 1, unlike the three-element arrays of
        /// operations that also return data.
        /// </summary>
        private object[] OnEndRemoveLicenseTemplate(System.IAsyncResult result) {
            WebULMHostRemoveLicenseTemplateErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostRemoveLicenseTemplateErrorEnum>();
            bool retVal = this.EndRemoveLicenseTemplate(out retError, result);
            return new object[] {
                    retError,
                    retVal};
        }
        
        /// <summary>
        /// Typed completion wrapper for template removal; the Results array it passes on has only
        /// two entries.
        /// </summary>
        private void OnRemoveLicenseTemplateCompleted(object state) {
            if ((this.removeLicenseTemplateCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.removeLicenseTemplateCompleted(this, new RemoveLicenseTemplateCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that starts removal with a null user state.
        /// </summary>
        public void RemoveLicenseTemplateAsync(long employeeID, byte[] employeeSecurityToken, long licenseTemplateID) {
            this.RemoveLicenseTemplateAsync(employeeID, employeeSecurityToken, licenseTemplateID, null);
        }
        
        /// <summary>
        /// Same lazy delegate setup as the other operations, specific to template removal.
        /// </summary>
        public void RemoveLicenseTemplateAsync(long employeeID, byte[] employeeSecurityToken, long licenseTemplateID, object userState) {
            if ((this.onBeginRemoveLicenseTemplateDelegate == null)) {
                this.onBeginRemoveLicenseTemplateDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginRemoveLicenseTemplate);
            }
            if ((this.onEndRemoveLicenseTemplateDelegate == null)) {
                this.onEndRemoveLicenseTemplateDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndRemoveLicenseTemplate);
            }
            if ((this.onRemoveLicenseTemplateCompletedDelegate == null)) {
                this.onRemoveLicenseTemplateCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRemoveLicenseTemplateCompleted);
            }
            // The template ID goes last, at index 2, where the begin adapter unboxes it as long.
            base.InvokeAsync(this.onBeginRemoveLicenseTemplateDelegate, new object[] {
                    employeeID,
                    employeeSecurityToken,
                    licenseTemplateID}, this.onEndRemoveLicenseTemplateDelegate, this.onRemoveLicenseTemplateCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Template data comes back as four separate arrays: IDs, names, descriptions and license
        /// XMLs. Nothing here checks that their lengths agree or pairs their entries.
        /// </summary>
        public bool QueryLicenseTemplatesForProductLine(out WebULMHostQueryLicenseTemplatesForProductLineErrorEnum error, out long[] retLicenseTemplateIDs, out string[] retLicenseTemplateNames, out string[] retLicenseTemplateDescriptions, out string[] retLicenseTemplateLicenseXMLs, long employeeID, byte[] employeeSecurityToken, long productLineID) {
            return base.Channel.QueryLicenseTemplatesForProductLine(out error, out retLicenseTemplateIDs, out retLicenseTemplateNames, out retLicenseTemplateDescriptions, out retLicenseTemplateLicenseXMLs, employeeID, employeeSecurityToken, productLineID);
        }
        
        /// <summary>
        /// Begin form of the product-line template query. All four arrays are delivered only by the
        /// matching End call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryLicenseTemplatesForProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryLicenseTemplatesForProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }
        
        /// <summary>
        /// Fills the error, the four arrays and the flag for a call started with
        /// BeginQueryLicenseTemplatesForProductLine.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryLicenseTemplatesForProductLine(out WebULMHostQueryLicenseTemplatesForProductLineErrorEnum error, out long[] retLicenseTemplateIDs, out string[] retLicenseTemplateNames, out string[] retLicenseTemplateDescriptions, out string[] retLicenseTemplateLicenseXMLs, System.IAsyncResult result) {
            return base.Channel.EndQueryLicenseTemplatesForProductLine(out error, out retLicenseTemplateIDs, out retLicenseTemplateNames, out retLicenseTemplateDescriptions, out retLicenseTemplateLicenseXMLs, result);
        }
        
        /// <summary>
        /// Unpacks the employee ID, token and product line ID from inValues in the order the async
        /// method packs them.
        /// </summary>
        private System.IAsyncResult OnBeginQueryLicenseTemplatesForProductLine(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            return this.BeginQueryLicenseTemplatesForProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }
        
        /// <summary>
        /// The result array holds six entries: error, IDs, names, descriptions, XMLs, boolean.
        /// Adding or removing an out parameter moves every later index that the completed event
        /// args see.
        /// </summary>
        private object[] OnEndQueryLicenseTemplatesForProductLine(System.IAsyncResult result) {
            WebULMHostQueryLicenseTemplatesForProductLineErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostQueryLicenseTemplatesForProductLineErrorEnum>();
            long[] retLicenseTemplateIDs = this.GetDefaultValueForInitialization<long[]>();
            string[] retLicenseTemplateNames = this.GetDefaultValueForInitialization<string[]>();
            string[] retLicenseTemplateDescriptions = this.GetDefaultValueForInitialization<string[]>();
            string[] retLicenseTemplateLicenseXMLs = this.GetDefaultValueForInitialization<string[]>();
            bool retVal = this.EndQueryLicenseTemplatesForProductLine(out retError, out retLicenseTemplateIDs, out retLicenseTemplateNames, out retLicenseTemplateDescriptions, out retLicenseTemplateLicenseXMLs, result);
            return new object[] {
                    retError,
                    retLicenseTemplateIDs,
                    retLicenseTemplateNames,
                    retLicenseTemplateDescriptions,
                    retLicenseTemplateLicenseXMLs,
                    retVal};
        }
        
        /// <summary>
        /// Raises the template query event with typed args wrapping the six-entry results, and only
        /// when a handler is attached.
        /// </summary>
        private void OnQueryLicenseTemplatesForProductLineCompleted(object state) {
            if ((this.queryLicenseTemplatesForProductLineCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.queryLicenseTemplatesForProductLineCompleted(this, new QueryLicenseTemplatesForProductLineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that starts the template query with a null user state.
        /// </summary>
        public void QueryLicenseTemplatesForProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID) {
            this.QueryLicenseTemplatesForProductLineAsync(employeeID, employeeSecurityToken, productLineID, null);
        }
        
        /// <summary>
        /// Builds the three delegates for the template query once per client instance, then starts
        /// it.
        /// </summary>
        public void QueryLicenseTemplatesForProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, object userState) {
            if ((this.onBeginQueryLicenseTemplatesForProductLineDelegate == null)) {
                this.onBeginQueryLicenseTemplatesForProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginQueryLicenseTemplatesForProductLine);
            }
            if ((this.onEndQueryLicenseTemplatesForProductLineDelegate == null)) {
                this.onEndQueryLicenseTemplatesForProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndQueryLicenseTemplatesForProductLine);
            }
            if ((this.onQueryLicenseTemplatesForProductLineCompletedDelegate == null)) {
                this.onQueryLicenseTemplatesForProductLineCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryLicenseTemplatesForProductLineCompleted);
            }
            // Three arguments, boxed in the order OnBeginQueryLicenseTemplatesForProductLine reads
            // them.
            base.InvokeAsync(this.onBeginQueryLicenseTemplatesForProductLineDelegate, new object[] {
                    employeeID,
                    employeeSecurityToken,
                    productLineID}, this.onEndQueryLicenseTemplatesForProductLineDelegate, this.onQueryLicenseTemplatesForProductLineCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Two employee IDs are sent: employeeID, which travels with the security token, and
        /// newEmployeeID as a separate argument. They are distinct parameters and may differ.
        /// </summary>
        public bool AddEmployeeCanGenerateProductLine(out WebULMHostAddEmployeeCanGenerateProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID) {
            return base.Channel.AddEmployeeCanGenerateProductLine(out error, employeeID, employeeSecurityToken, productLineID, newEmployeeID);
        }
        
        /// <summary>
        /// Begin form of adding an employee entry for a product line; only the error and the flag
        /// come back, through the End call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddEmployeeCanGenerateProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddEmployeeCanGenerateProductLine(employeeID, employeeSecurityToken, productLineID, newEmployeeID, callback, asyncState);
        }
        
        /// <summary>
        /// Completes the add and returns the error and the flag; exceptions from the call surface
        /// here.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddEmployeeCanGenerateProductLine(out WebULMHostAddEmployeeCanGenerateProductLineErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndAddEmployeeCanGenerateProductLine(out error, result);
        }
        
        /// <summary>
        /// Index 3 holds newEmployeeID. Swapping it with index 0 would silently exchange the two
        /// IDs, because both are long and the casts still succeed.
        /// </summary>
        private System.IAsyncResult OnBeginAddEmployeeCanGenerateProductLine(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            long newEmployeeID = ((long)(inValues[3]));
            return this.BeginAddEmployeeCanGenerateProductLine(employeeID, employeeSecurityToken, productLineID, newEmployeeID, callback, asyncState);
        }
        
        /// <summary>
        /// Two-element result, error then boolean, because the operation returns no data.
        /// </summary>
        private object[] OnEndAddEmployeeCanGenerateProductLine(System.IAsyncResult result) {
            WebULMHostAddEmployeeCanGenerateProductLineErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostAddEmployeeCanGenerateProductLineErrorEnum>();
            bool retVal = this.EndAddEmployeeCanGenerateProductLine(out retError, result);
            return new object[] {
                    retError,
                    retVal};
        }
        
        /// <summary>
        /// Typed completion wrapper for the add; it does nothing when no handler is attached.
        /// </summary>
        private void OnAddEmployeeCanGenerateProductLineCompleted(object state) {
            if ((this.addEmployeeCanGenerateProductLineCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.addEmployeeCanGenerateProductLineCompleted(this, new AddEmployeeCanGenerateProductLineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that starts the add with a null user state.
        /// </summary>
        public void AddEmployeeCanGenerateProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID) {
            this.AddEmployeeCanGenerateProductLineAsync(employeeID, employeeSecurityToken, productLineID, newEmployeeID, null);
        }
        
        /// <summary>
        /// Creates the add operation's delegates on first call and reuses them afterwards.
        /// </summary>
        public void AddEmployeeCanGenerateProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID, object userState) {
            if ((this.onBeginAddEmployeeCanGenerateProductLineDelegate == null)) {
                this.onBeginAddEmployeeCanGenerateProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddEmployeeCanGenerateProductLine);
            }
            if ((this.onEndAddEmployeeCanGenerateProductLineDelegate == null)) {
                this.onEndAddEmployeeCanGenerateProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddEmployeeCanGenerateProductLine);
            }
            if ((this.onAddEmployeeCanGenerateProductLineCompletedDelegate == null)) {
                this.onAddEmployeeCanGenerateProductLineCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddEmployeeCanGenerateProductLineCompleted);
            }
            // Packs the four inputs; the two employee IDs sit at indexes 0 and 3.
            base.InvokeAsync(this.onBeginAddEmployeeCanGenerateProductLineDelegate, new object[] {
                    employeeID,
                    employeeSecurityToken,
                    productLineID,
                    newEmployeeID}, this.onEndAddEmployeeCanGenerateProductLineDelegate, this.onAddEmployeeCanGenerateProductLineCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Mirror of the add operation: oldEmployeeID names the entry to remove, and employeeID
        /// travels with the token.
        /// </summary>
        public bool RemoveEmployeeCanGenerateProductLine(out WebULMHostRemoveEmployeeCanGenerateProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID) {
            return base.Channel.RemoveEmployeeCanGenerateProductLine(out error, employeeID, employeeSecurityToken, productLineID, oldEmployeeID);
        }
        
        /// <summary>
        /// Begin form of removing an employee entry for a product line.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRemoveEmployeeCanGenerateProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRemoveEmployeeCanGenerateProductLine(employeeID, employeeSecurityToken, productLineID, oldEmployeeID, callback, asyncState);
        }
        
        /// <summary>
        /// Returns the removal's error and flag for a call started with
        /// BeginRemoveEmployeeCanGenerateProductLine.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRemoveEmployeeCanGenerateProductLine(out WebULMHostRemoveEmployeeCanGenerateProductLineErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRemoveEmployeeCanGenerateProductLine(out error, result);
        }
        
        /// <summary>
        /// As with the add, index 0 and index 3 are both long, so a mix-up between the caller's ID
        /// and oldEmployeeID would not be caught by the casts.
        /// </summary>
        private System.IAsyncResult OnBeginRemoveEmployeeCanGenerateProductLine(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            long oldEmployeeID = ((long)(inValues[3]));
            return this.BeginRemoveEmployeeCanGenerateProductLine(employeeID, employeeSecurityToken, productLineID, oldEmployeeID, callback, asyncState);
        }
        
        /// <summary>
        /// Two-element result: error at 0, boolean at 1.
        /// </summary>
        private object[] OnEndRemoveEmployeeCanGenerateProductLine(System.IAsyncResult result) {
            WebULMHostRemoveEmployeeCanGenerateProductLineErrorEnum retError = this.GetDefaultValueForInitialization<WebULMHostRemoveEmployeeCanGenerateProductLineErrorEnum>();
            bool retVal = this.EndRemoveEmployeeCanGenerateProductLine(out retError, result);
            return new object[] {
                    retError,
                    retVal};
        }
        
        /// <summary>
        /// Raises the removal completion event with typed args when a handler is attached.
        /// </summary>
        private void OnRemoveEmployeeCanGenerateProductLineCompleted(object state) {
            if ((this.removeEmployeeCanGenerateProductLineCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.removeEmployeeCanGenerateProductLineCompleted(this, new RemoveEmployeeCanGenerateProductLineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Overload that starts the removal with a null user state.
        /// </summary>
        public void RemoveEmployeeCanGenerateProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID) {
            this.RemoveEmployeeCanGenerateProductLineAsync(employeeID, employeeSecurityToken, productLineID, oldEmployeeID, null);
        }
        
        /// <summary>
        /// Sets up the removal's delegates on first call, then starts the operation through
        /// ClientBase.
        /// </summary>
        public void RemoveEmployeeCanGenerateProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID, object userState) {
            if ((this.onBeginRemoveEmployeeCanGenerateProductLineDelegate == null)) {
                this.onBeginRemoveEmployeeCanGenerateProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginRemoveEmployeeCanGenerateProductLine);
            }
            if ((this.onEndRemoveEmployeeCanGenerateProductLineDelegate == null)) {
                this.onEndRemoveEmployeeCanGenerateProductLineDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndRemoveEmployeeCanGenerateProductLine);
            }
            if ((this.onRemoveEmployeeCanGenerateProductLineCompletedDelegate == null)) {
                this.onRemoveEmployeeCanGenerateProductLineCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRemoveEmployeeCanGenerateProductLineCompleted);
            }
            // Argument order must match OnBeginRemoveEmployeeCanGenerateProductLine: caller ID,
            // token, product line, old employee ID.
            base.InvokeAsync(this.onBeginRemoveEmployeeCanGenerateProductLineDelegate, new object[] {
                    employeeID,
                    employeeSecurityToken,
                    productLineID,
                    oldEmployeeID}, this.onEndRemoveEmployeeCanGenerateProductLineDelegate, this.onRemoveEmployeeCanGenerateProductLineCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Unlike the other operations in this file, the error here uses the shared
        /// WebULMHostBaseErrorEnum type; the employee IDs come back as a single long array.
        /// </summary>
        public bool QueryEmployeesCanGenerateProductLine(out WebULMHostBaseErrorEnum error, out long[] retEmployeeIDs, long employeeID, byte[] employeeSecurityToken, long productLineID) {
            return base.Channel.QueryEmployeesCanGenerateProductLine(out error, out retEmployeeIDs, employeeID, employeeSecurityToken, productLineID);
        }
        
        /// <summary>
        /// Begin form of the employee listing for a product line; the IDs come only from the End
        /// call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryEmployeesCanGenerateProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryEmployeesCanGenerateProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }
        
        /// <summary>
        /// Completes the listing and returns the error, the employee ID array and the flag.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryEmployeesCanGenerateProductLine(out WebULMHostBaseErrorEnum error, out long[] retEmployeeIDs, System.IAsyncResult result) {
            return base.Channel.EndQueryEmployeesCanGenerateProductLine(out error, out retEmployeeIDs, result);
        }
        
        /// <summary>
        /// Unpacks the caller's ID, token and product line ID from indexes 0 to 2 before starting
        /// the Begin call.
        /// </summary>
        private System.IAsyncResult OnBeginQueryEmployeesCanGenerateProductLine(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            return this.BeginQueryEmployeesCanGenerateProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }
    }
}
