namespace WebULMConfig.WebULMHost {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostBaseOrderInfo", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    [System.SerializableAttribute()]
    public partial class WebULMHostBaseOrderInfo : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        [System.NonSerializedAttribute()]
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private long IDField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string OrderKeyField;
        
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public System.Runtime.Serialization.ExtensionDataObject ExtensionData {
            get {
                return this.extensionDataField;
            }
            set {
                this.extensionDataField = value;
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public long ID {
            get {
                return this.IDField;
            }
            set {
                this.IDField = value;
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string OrderKey {
            get {
                return this.OrderKeyField;
            }
            set {
                this.OrderKeyField = value;
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostBaseOrderInfo2", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    [System.SerializableAttribute()]
    public partial class WebULMHostBaseOrderInfo2 : WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo {
        
        [System.NonSerializedAttribute()]
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int NumLicenseFilesField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int NumMaxActivationsField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int NumTotalActivationsField;

        [global::System.ComponentModel.BrowsableAttribute(false)]
        public new System.Runtime.Serialization.ExtensionDataObject ExtensionData {
            get {
                return this.extensionDataField;
            }
            set {
                this.extensionDataField = value;
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int NumLicenseFiles {
            get {
                return this.NumLicenseFilesField;
            }
            set {
                this.NumLicenseFilesField = value;
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int NumMaxActivations {
            get {
                return this.NumMaxActivationsField;
            }
            set {
                this.NumMaxActivationsField = value;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        public int NumTotalActivations {
            get {
                return this.NumTotalActivationsField;
            }
            set {
                this.NumTotalActivationsField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostSecurityTokenErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostSecurityTokenErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoError = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoSecurityTokenFound = 10,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SecurityTokenExpired = 20,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SecurityTokenRenewingError = 30,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostModuleSecurityTokenErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostModuleSecurityTokenErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoError = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoModuleSecurityTokenFound = 10,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ModuleSecurityTokenExpired = 20,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ModuleSecurityTokenRenewingError = 30,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostSQLErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostSQLErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoError = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SQLConnectionError = 10,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SQLCommandError = 20,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SQLNoResultsError = 30,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostUserRightsErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostUserRightsErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoError = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeNotFound = 10,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeNotAdmin = 15,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserNotFound = 20,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserNotOwner = 25,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OrderNotFound = 30,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OrderNotOwner = 35,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    public enum WebULMHostRegisterUserForClientKeyOnBehalfOfCustomerErrorEnum {
        
        /// <remarks/>
        NoError,
        
        /// <remarks/>
        SystemMessage,
        
        /// <remarks/>
        ExceptionMessage,
        
        /// <remarks/>
        NoSecurityTokenFound,
        
        /// <remarks/>
        SecurityTokenExpired,
        
        /// <remarks/>
        SecurityTokenRenewingError,
        
        /// <remarks/>
        NoModuleSecurityTokenFound,
        
        /// <remarks/>
        ModuleSecurityTokenExpired,
        
        /// <remarks/>
        ModuleSecurityTokenRenewingError,
        
        /// <remarks/>
        SQLConnectionError,
        
        /// <remarks/>
        SQLCommandError,
        
        /// <remarks/>
        SQLNoResultsError,
        
        /// <remarks/>
        EmployeeNotFound,
        
        /// <remarks/>
        EmployeeNotAdmin,
        
        /// <remarks/>
        CustomerNotFound,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    public enum WebULMHostActivateLicenseOnBehalfOfCustomerErrorEnum {
        
        /// <remarks/>
        NoError,
        
        /// <remarks/>
        SystemMessage,
        
        /// <remarks/>
        ExceptionMessage,
        
        /// <remarks/>
        NoSecurityTokenFound,
        
        /// <remarks/>
        SecurityTokenExpired,
        
        /// <remarks/>
        SecurityTokenRenewingError,
        
        /// <remarks/>
        NoModuleSecurityTokenFound,
        
        /// <remarks/>
        ModuleSecurityTokenExpired,
        
        /// <remarks/>
        ModuleSecurityTokenRenewingError,
        
        /// <remarks/>
        SQLConnectionError,
        
        /// <remarks/>
        SQLCommandError,
        
        /// <remarks/>
        SQLNoResultsError,
        
        /// <remarks/>
        EmployeeNotFound,
        
        /// <remarks/>
        EmployeeNotAdmin,
        
        /// <remarks/>
        CustomerNotFound,
        
        /// <remarks/>
        ClientKeyNotFound,
        
        /// <remarks/>
        LicensePoolNotFound,
        
        /// <remarks/>
        NoAvailableLicenses,
        
        /// <remarks/>
        NoAvailableLicensesInOrder,
        
        /// <remarks/>
        HostBlocked,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    public enum WebULMHostActiveLicenseInfoExActivationErrorEnum {
        
        /// <remarks/>
        NoError,
        
        /// <remarks/>
        SystemMessage,
        
        /// <remarks/>
        ExceptionMessage,
        
        /// <remarks/>
        NoSecurityTokenFound,
        
        /// <remarks/>
        SecurityTokenExpired,
        
        /// <remarks/>
        SecurityTokenRenewingError,
        
        /// <remarks/>
        NoModuleSecurityTokenFound,
        
        /// <remarks/>
        ModuleSecurityTokenExpired,
        
        /// <remarks/>
        ModuleSecurityTokenRenewingError,
        
        /// <remarks/>
        SQLConnectionError,
        
        /// <remarks/>
        SQLCommandError,
        
        /// <remarks/>
        SQLNoResultsError,
        
        /// <remarks/>
        EmployeeNotFound,
        
        /// <remarks/>
        EmployeeNotAdmin,
        
        /// <remarks/>
        UserNotFound,
        
        /// <remarks/>
        UserNotOwner,
        
        /// <remarks/>
        ClientKeyNotFound,
        
        /// <remarks/>
        LicensePoolNotFound,
        
        /// <remarks/>
        NoAvailableLicenses,
        
        /// <remarks/>
        NoAvailableLicensesInOrder,
        
        /// <remarks/>
        HostBlocked,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public interface WebULMHostChannel : WebULMConfig.WebULMHost.WebULMHost, System.ServiceModel.IClientChannel {
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class QueryOrdersUserCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal QueryOrdersUserCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostBaseErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostBaseErrorEnum)(this.results[0]));
            }
        }
        
        public WebULMHostBaseOrderInfo2[] retOrderInfos {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostBaseOrderInfo2[])(this.results[1]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[2]));
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class RegisterUsersForOrderKeyCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal RegisterUsersForOrderKeyCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostRegisterUsersForOrderKeyErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostRegisterUsersForOrderKeyErrorEnum)(this.results[0]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[1]));
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class RegisterUserForClientKeyCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal RegisterUserForClientKeyCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostRegisterUserForClientKeyErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostRegisterUserForClientKeyErrorEnum)(this.results[0]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[1]));
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostRegisterUserForClientKeyErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostRegisterUserForClientKeyErrorEnum)(this.results[0]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[1]));
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class ActivateLicenseCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal ActivateLicenseCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostActivateLicenseErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostActivateLicenseErrorEnum)(this.results[0]));
            }
        }
        
        public long retActivatedLicenseID {
            get {
                this.RaiseExceptionIfNecessary();
                return ((long)(this.results[1]));
            }
        }
        
        public string retActivatedLicenseFileName {
            get {
                this.RaiseExceptionIfNecessary();
                return ((string)(this.results[2]));
            }
        }
        
        public byte[] retActiveLicenseContents {
            get {
                this.RaiseExceptionIfNecessary();
                return ((byte[])(this.results[3]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[4]));
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class ActivateLicense2CompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal ActivateLicense2CompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostActivateLicenseErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostActivateLicenseErrorEnum)(this.results[0]));
            }
        }
        
        public WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostActiveLicenseInfoEx)(this.results[1]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[2]));
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class ActivateLicenseOnBehalfOfCustomerCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal ActivateLicenseOnBehalfOfCustomerCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostActivateLicenseErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostActivateLicenseErrorEnum)(this.results[0]));
            }
        }
        
        public long retActivatedLicenseID {
            get {
                this.RaiseExceptionIfNecessary();
                return ((long)(this.results[1]));
            }
        }
        
        public string retActivatedLicenseFileName {
            get {
                this.RaiseExceptionIfNecessary();
                return ((string)(this.results[2]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[3]));
            }
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class DeactivateLicenseCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal DeactivateLicenseCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public WebULMHostDeactivateLicenseErrorEnum error {
            get {
                this.RaiseExceptionIfNecessary();
                return ((WebULMHostDeactivateLicenseErrorEnum)(this.results[0]));
            }
        }
        
        public long retDeActivatedLicenseID {
            get {
                this.RaiseExceptionIfNecessary();
                return ((long)(this.results[1]));
            }
        }
        
        public string retFirstActiveLicenseFileOriginalName {
            get {
                this.RaiseExceptionIfNecessary();
                return ((string)(this.results[2]));
            }
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[3]));
            }
        }
    }

    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        
        private System.IAsyncResult OnBeginQueryOrdersUser(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            WebULMHostQueryLicenseTypeEnum type = ((WebULMHostQueryLicenseTypeEnum)(inValues[2]));
            string query = ((string)(inValues[3]));
            byte[] hostIDEncrypted = ((byte[])(inValues[4]));
            WebULMHostQueryLicenseFilterEnum filter = ((WebULMHostQueryLicenseFilterEnum)(inValues[5]));
            WebULMHostPoleEnum pole = ((WebULMHostPoleEnum)(inValues[6]));
            WebULMHostQueryLicenseActivationEnum activation = ((WebULMHostQueryLicenseActivationEnum)(inValues[7]));
            long[] productIDs = ((long[])(inValues[8]));
            return this.BeginQueryOrdersUser(userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, callback, asyncState);
        }
        
        private object[] OnEndQueryOrdersUser(System.IAsyncResult result) {
            WebULMHostBaseErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            WebULMHostBaseOrderInfo2[] retOrderInfos = this.GetDefaultValueForInitialization<WebULMHostBaseOrderInfo2[]>();
            bool retVal = this.EndQueryOrdersUser(out error, out retOrderInfos, result);
            return new object[] {
                    error,
                    retOrderInfos,
                    retVal};
        }
        
        private void OnQueryOrdersUserCompleted(object state) {
            if ((this.queryOrdersUserCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.queryOrdersUserCompleted(this, new QueryOrdersUserCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void QueryOrdersUserAsync(long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs) {
            this.QueryOrdersUserAsync(userID, userSecurityToken, type, query, hostIDEncrypted, filter, pole, activation, productIDs, null);
        }
        
        public void QueryOrdersUserAsync(long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, object userState) {
            if ((this.onBeginQueryOrdersUserDelegate == null)) {
                this.onBeginQueryOrdersUserDelegate = new BeginOperationDelegate(this.OnBeginQueryOrdersUser);
            }
            if ((this.onEndQueryOrdersUserDelegate == null)) {
                this.onEndQueryOrdersUserDelegate = new EndOperationDelegate(this.OnEndQueryOrdersUser);
            }
            if ((this.onQueryOrdersUserCompletedDelegate == null)) {
                this.onQueryOrdersUserCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryOrdersUserCompleted);
            }
            base.InvokeAsync(this.onBeginQueryOrdersUserDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        type,
                        query,
                        hostIDEncrypted,
                        filter,
                        pole,
                        activation,
                        productIDs}, this.onEndQueryOrdersUserDelegate, this.onQueryOrdersUserCompletedDelegate, userState);
        }
        
        public bool RegisterUsersForOrderKey(out WebULMHostRegisterUsersForOrderKeyErrorEnum error, long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey) {
            return base.Channel.RegisterUsersForOrderKey(out error, employeeOrUserID, securityToken, userIDs, orderKey);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRegisterUsersForOrderKey(long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRegisterUsersForOrderKey(employeeOrUserID, securityToken, userIDs, orderKey, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRegisterUsersForOrderKey(out WebULMHostRegisterUsersForOrderKeyErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRegisterUsersForOrderKey(out error, result);
        }
        
        private System.IAsyncResult OnBeginRegisterUsersForOrderKey(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            long[] userIDs = ((long[])(inValues[2]));
            string orderKey = ((string)(inValues[3]));
            return this.BeginRegisterUsersForOrderKey(employeeOrUserID, securityToken, userIDs, orderKey, callback, asyncState);
        }
        
        private object[] OnEndRegisterUsersForOrderKey(System.IAsyncResult result) {
            WebULMHostRegisterUsersForOrderKeyErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostRegisterUsersForOrderKeyErrorEnum>();
            bool retVal = this.EndRegisterUsersForOrderKey(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        private void OnRegisterUsersForOrderKeyCompleted(object state) {
            if ((this.registerUsersForOrderKeyCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.registerUsersForOrderKeyCompleted(this, new RegisterUsersForOrderKeyCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void RegisterUsersForOrderKeyAsync(long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey) {
            this.RegisterUsersForOrderKeyAsync(employeeOrUserID, securityToken, userIDs, orderKey, null);
        }
        
        public void RegisterUsersForOrderKeyAsync(long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey, object userState) {
            if ((this.onBeginRegisterUsersForOrderKeyDelegate == null)) {
                this.onBeginRegisterUsersForOrderKeyDelegate = new BeginOperationDelegate(this.OnBeginRegisterUsersForOrderKey);
            }
            if ((this.onEndRegisterUsersForOrderKeyDelegate == null)) {
                this.onEndRegisterUsersForOrderKeyDelegate = new EndOperationDelegate(this.OnEndRegisterUsersForOrderKey);
            }
            if ((this.onRegisterUsersForOrderKeyCompletedDelegate == null)) {
                this.onRegisterUsersForOrderKeyCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRegisterUsersForOrderKeyCompleted);
            }
            base.InvokeAsync(this.onBeginRegisterUsersForOrderKeyDelegate, new object[] {
                        employeeOrUserID,
                        securityToken,
                        userIDs,
                        orderKey}, this.onEndRegisterUsersForOrderKeyDelegate, this.onRegisterUsersForOrderKeyCompletedDelegate, userState);
        }
        
        public bool RegisterUserForClientKey(out WebULMHostRegisterUserForClientKeyErrorEnum error, long userID, byte[] userSecurityToken, string clientKey) {
            return base.Channel.RegisterUserForClientKey(out error, userID, userSecurityToken, clientKey);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRegisterUserForClientKey(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRegisterUserForClientKey(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRegisterUserForClientKey(out WebULMHostRegisterUserForClientKeyErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRegisterUserForClientKey(out error, result);
        }
        
        private System.IAsyncResult OnBeginRegisterUserForClientKey(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string clientKey = ((string)(inValues[2]));
            return this.BeginRegisterUserForClientKey(userID, userSecurityToken, clientKey, callback, asyncState);
        }
        
        private object[] OnEndRegisterUserForClientKey(System.IAsyncResult result) {
            WebULMHostRegisterUserForClientKeyErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostRegisterUserForClientKeyErrorEnum>();
            bool retVal = this.EndRegisterUserForClientKey(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        private void OnRegisterUserForClientKeyCompleted(object state) {
            if ((this.registerUserForClientKeyCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.registerUserForClientKeyCompleted(this, new RegisterUserForClientKeyCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void RegisterUserForClientKeyAsync(long userID, byte[] userSecurityToken, string clientKey) {
            this.RegisterUserForClientKeyAsync(userID, userSecurityToken, clientKey, null);
        }
        
        public void RegisterUserForClientKeyAsync(long userID, byte[] userSecurityToken, string clientKey, object userState) {
            if ((this.onBeginRegisterUserForClientKeyDelegate == null)) {
                this.onBeginRegisterUserForClientKeyDelegate = new BeginOperationDelegate(this.OnBeginRegisterUserForClientKey);
            }
            if ((this.onEndRegisterUserForClientKeyDelegate == null)) {
                this.onEndRegisterUserForClientKeyDelegate = new EndOperationDelegate(this.OnEndRegisterUserForClientKey);
            }
            if ((this.onRegisterUserForClientKeyCompletedDelegate == null)) {
                this.onRegisterUserForClientKeyCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRegisterUserForClientKeyCompleted);
            }
            base.InvokeAsync(this.onBeginRegisterUserForClientKeyDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        clientKey}, this.onEndRegisterUserForClientKeyDelegate, this.onRegisterUserForClientKeyCompletedDelegate, userState);
        }
        
        public bool RegisterUserForClientKeyOnBehalfOfCustomer(out WebULMHostRegisterUserForClientKeyErrorEnum error, long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey) {
            return base.Channel.RegisterUserForClientKeyOnBehalfOfCustomer(out error, employeeID, employeeSecurityToken, customerID, clientKey);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRegisterUserForClientKeyOnBehalfOfCustomer(long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginRegisterUserForClientKeyOnBehalfOfCustomer(employeeID, employeeSecurityToken, customerID, clientKey, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRegisterUserForClientKeyOnBehalfOfCustomer(out WebULMHostRegisterUserForClientKeyErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndRegisterUserForClientKeyOnBehalfOfCustomer(out error, result);
        }
        
        private System.IAsyncResult OnBeginRegisterUserForClientKeyOnBehalfOfCustomer(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long customerID = ((long)(inValues[2]));
            string clientKey = ((string)(inValues[3]));
            return this.BeginRegisterUserForClientKeyOnBehalfOfCustomer(employeeID, employeeSecurityToken, customerID, clientKey, callback, asyncState);
        }
        
        private object[] OnEndRegisterUserForClientKeyOnBehalfOfCustomer(System.IAsyncResult result) {
            WebULMHostRegisterUserForClientKeyErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostRegisterUserForClientKeyErrorEnum>();
            bool retVal = this.EndRegisterUserForClientKeyOnBehalfOfCustomer(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        private void OnRegisterUserForClientKeyOnBehalfOfCustomerCompleted(object state) {
            if ((this.registerUserForClientKeyOnBehalfOfCustomerCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.registerUserForClientKeyOnBehalfOfCustomerCompleted(this, new RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void RegisterUserForClientKeyOnBehalfOfCustomerAsync(long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey) {
            this.RegisterUserForClientKeyOnBehalfOfCustomerAsync(employeeID, employeeSecurityToken, customerID, clientKey, null);
        }
        
        public void RegisterUserForClientKeyOnBehalfOfCustomerAsync(long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey, object userState) {
            if ((this.onBeginRegisterUserForClientKeyOnBehalfOfCustomerDelegate == null)) {
                this.onBeginRegisterUserForClientKeyOnBehalfOfCustomerDelegate = new BeginOperationDelegate(this.OnBeginRegisterUserForClientKeyOnBehalfOfCustomer);
            }
            if ((this.onEndRegisterUserForClientKeyOnBehalfOfCustomerDelegate == null)) {
                this.onEndRegisterUserForClientKeyOnBehalfOfCustomerDelegate = new EndOperationDelegate(this.OnEndRegisterUserForClientKeyOnBehalfOfCustomer);
            }
            if ((this.onRegisterUserForClientKeyOnBehalfOfCustomerCompletedDelegate == null)) {
                this.onRegisterUserForClientKeyOnBehalfOfCustomerCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnRegisterUserForClientKeyOnBehalfOfCustomerCompleted);
            }
            base.InvokeAsync(this.onBeginRegisterUserForClientKeyOnBehalfOfCustomerDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        customerID,
                        clientKey}, this.onEndRegisterUserForClientKeyOnBehalfOfCustomerDelegate, this.onRegisterUserForClientKeyOnBehalfOfCustomerCompletedDelegate, userState);
        }
        
        public bool ActivateLicense(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations) {
            return base.Channel.ActivateLicense(out error, out retActivatedLicenseID, out retActivatedLicenseFileName, out retActiveLicenseContents, clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginActivateLicense(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginActivateLicense(clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndActivateLicense(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, System.IAsyncResult result) {
            return base.Channel.EndActivateLicense(out error, out retActivatedLicenseID, out retActivatedLicenseFileName, out retActiveLicenseContents, result);
        }
        
        private System.IAsyncResult OnBeginActivateLicense(object[] inValues, System.AsyncCallback callback, object asyncState) {
            string clientKey = ((string)(inValues[0]));
            long userID = ((long)(inValues[1]));
            byte[] userSecurityToken = ((byte[])(inValues[2]));
            byte[] hostIDEncrypted = ((byte[])(inValues[3]));
            int numActivations = ((int)(inValues[4]));
            return this.BeginActivateLicense(clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations, callback, asyncState);
        }
        
        private object[] OnEndActivateLicense(System.IAsyncResult result) {
            WebULMHostActivateLicenseErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostActivateLicenseErrorEnum>();
            long retActivatedLicenseID = this.GetDefaultValueForInitialization<long>();
            string retActivatedLicenseFileName = this.GetDefaultValueForInitialization<string>();
            byte[] retActiveLicenseContents = this.GetDefaultValueForInitialization<byte[]>();
            bool retVal = this.EndActivateLicense(out error, out retActivatedLicenseID, out retActivatedLicenseFileName, out retActiveLicenseContents, result);
            return new object[] {
                    error,
                    retActivatedLicenseID,
                    retActivatedLicenseFileName,
                    retActiveLicenseContents,
                    retVal};
        }
        
        private void OnActivateLicenseCompleted(object state) {
            if ((this.activateLicenseCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.activateLicenseCompleted(this, new ActivateLicenseCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void ActivateLicenseAsync(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations) {
            this.ActivateLicenseAsync(clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations, null);
        }
        
        public void ActivateLicenseAsync(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, object userState) {
            if ((this.onBeginActivateLicenseDelegate == null)) {
                this.onBeginActivateLicenseDelegate = new BeginOperationDelegate(this.OnBeginActivateLicense);
            }
            if ((this.onEndActivateLicenseDelegate == null)) {
                this.onEndActivateLicenseDelegate = new EndOperationDelegate(this.OnEndActivateLicense);
            }
            if ((this.onActivateLicenseCompletedDelegate == null)) {
                this.onActivateLicenseCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnActivateLicenseCompleted);
            }
            base.InvokeAsync(this.onBeginActivateLicenseDelegate, new object[] {
                        clientKey,
                        userID,
                        userSecurityToken,
                        hostIDEncrypted,
                        numActivations}, this.onEndActivateLicenseDelegate, this.onActivateLicenseCompletedDelegate, userState);
        }
        
        public bool ActivateLicense2(out WebULMHostActivateLicenseErrorEnum error, out WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations) {
            return base.Channel.ActivateLicense2(out error, out retActivatedLicenseInfo, clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginActivateLicense2(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginActivateLicense2(clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndActivateLicense2(out WebULMHostActivateLicenseErrorEnum error, out WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo, System.IAsyncResult result) {
            return base.Channel.EndActivateLicense2(out error, out retActivatedLicenseInfo, result);
        }
        
        private System.IAsyncResult OnBeginActivateLicense2(object[] inValues, System.AsyncCallback callback, object asyncState) {
            string clientKey = ((string)(inValues[0]));
            long userID = ((long)(inValues[1]));
            byte[] userSecurityToken = ((byte[])(inValues[2]));
            byte[] hostIDEncrypted = ((byte[])(inValues[3]));
            int numActivations = ((int)(inValues[4]));
            return this.BeginActivateLicense2(clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations, callback, asyncState);
        }
        
        private object[] OnEndActivateLicense2(System.IAsyncResult result) {
            WebULMHostActivateLicenseErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostActivateLicenseErrorEnum>();
            WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo = this.GetDefaultValueForInitialization<WebULMHostActiveLicenseInfoEx>();
            bool retVal = this.EndActivateLicense2(out error, out retActivatedLicenseInfo, result);
            return new object[] {
                    error,
                    retActivatedLicenseInfo,
                    retVal};
        }
        
        private void OnActivateLicense2Completed(object state) {
            if ((this.activateLicense2Completed != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.activateLicense2Completed(this, new ActivateLicense2CompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void ActivateLicense2Async(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations) {
            this.ActivateLicense2Async(clientKey, userID, userSecurityToken, hostIDEncrypted, numActivations, null);
        }
        
        public void ActivateLicense2Async(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, object userState) {
            if ((this.onBeginActivateLicense2Delegate == null)) {
                this.onBeginActivateLicense2Delegate = new BeginOperationDelegate(this.OnBeginActivateLicense2);
            }
            if ((this.onEndActivateLicense2Delegate == null)) {
                this.onEndActivateLicense2Delegate = new EndOperationDelegate(this.OnEndActivateLicense2);
            }
            if ((this.onActivateLicense2CompletedDelegate == null)) {
                this.onActivateLicense2CompletedDelegate = new System.Threading.SendOrPostCallback(this.OnActivateLicense2Completed);
            }
            base.InvokeAsync(this.onBeginActivateLicense2Delegate, new object[] {
                        clientKey,
                        userID,
                        userSecurityToken,
                        hostIDEncrypted,
                        numActivations}, this.onEndActivateLicense2Delegate, this.onActivateLicense2CompletedDelegate, userState);
        }
        
        public bool ActivateLicenseOnBehalfOfCustomer(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations) {
            return base.Channel.ActivateLicenseOnBehalfOfCustomer(out error, out retActivatedLicenseID, out retActivatedLicenseFileName, clientKey, employeeID, employeeSecurityToken, customerID, hostIDEncrypted, numActivations);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginActivateLicenseOnBehalfOfCustomer(string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginActivateLicenseOnBehalfOfCustomer(clientKey, employeeID, employeeSecurityToken, customerID, hostIDEncrypted, numActivations, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndActivateLicenseOnBehalfOfCustomer(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, System.IAsyncResult result) {
            return base.Channel.EndActivateLicenseOnBehalfOfCustomer(out error, out retActivatedLicenseID, out retActivatedLicenseFileName, result);
        }
        
        private System.IAsyncResult OnBeginActivateLicenseOnBehalfOfCustomer(object[] inValues, System.AsyncCallback callback, object asyncState) {
            string clientKey = ((string)(inValues[0]));
            long employeeID = ((long)(inValues[1]));
            byte[] employeeSecurityToken = ((byte[])(inValues[2]));
            long customerID = ((long)(inValues[3]));
            byte[] hostIDEncrypted = ((byte[])(inValues[4]));
            int numActivations = ((int)(inValues[5]));
            return this.BeginActivateLicenseOnBehalfOfCustomer(clientKey, employeeID, employeeSecurityToken, customerID, hostIDEncrypted, numActivations, callback, asyncState);
        }
        
        private object[] OnEndActivateLicenseOnBehalfOfCustomer(System.IAsyncResult result) {
            WebULMHostActivateLicenseErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostActivateLicenseErrorEnum>();
            long retActivatedLicenseID = this.GetDefaultValueForInitialization<long>();
            string retActivatedLicenseFileName = this.GetDefaultValueForInitialization<string>();
            bool retVal = this.EndActivateLicenseOnBehalfOfCustomer(out error, out retActivatedLicenseID, out retActivatedLicenseFileName, result);
            return new object[] {
                    error,
                    retActivatedLicenseID,
                    retActivatedLicenseFileName,
                    retVal};
        }
        
        private void OnActivateLicenseOnBehalfOfCustomerCompleted(object state) {
            if ((this.activateLicenseOnBehalfOfCustomerCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.activateLicenseOnBehalfOfCustomerCompleted(this, new ActivateLicenseOnBehalfOfCustomerCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void ActivateLicenseOnBehalfOfCustomerAsync(string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations) {
            this.ActivateLicenseOnBehalfOfCustomerAsync(clientKey, employeeID, employeeSecurityToken, customerID, hostIDEncrypted, numActivations, null);
        }
        
        public void ActivateLicenseOnBehalfOfCustomerAsync(string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations, object userState) {
            if ((this.onBeginActivateLicenseOnBehalfOfCustomerDelegate == null)) {
                this.onBeginActivateLicenseOnBehalfOfCustomerDelegate = new BeginOperationDelegate(this.OnBeginActivateLicenseOnBehalfOfCustomer);
            }
            if ((this.onEndActivateLicenseOnBehalfOfCustomerDelegate == null)) {
                this.onEndActivateLicenseOnBehalfOfCustomerDelegate = new EndOperationDelegate(this.OnEndActivateLicenseOnBehalfOfCustomer);
            }
            if ((this.onActivateLicenseOnBehalfOfCustomerCompletedDelegate == null)) {
                this.onActivateLicenseOnBehalfOfCustomerCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnActivateLicenseOnBehalfOfCustomerCompleted);
            }
            base.InvokeAsync(this.onBeginActivateLicenseOnBehalfOfCustomerDelegate, new object[] {
                        clientKey,
                        employeeID,
                        employeeSecurityToken,
                        customerID,
                        hostIDEncrypted,
                        numActivations}, this.onEndActivateLicenseOnBehalfOfCustomerDelegate, this.onActivateLicenseOnBehalfOfCustomerCompletedDelegate, userState);
        }
        
        public bool DeactivateLicense(out WebULMHostDeactivateLicenseErrorEnum error, out long retDeActivatedLicenseID, out string retFirstActiveLicenseFileOriginalName, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted) {
            return base.Channel.DeactivateLicense(out error, out retDeActivatedLicenseID, out retFirstActiveLicenseFileOriginalName, clientKey, userID, userSecurityToken, hostIDEncrypted);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginDeactivateLicense(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDeactivateLicense(clientKey, userID, userSecurityToken, hostIDEncrypted, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndDeactivateLicense(out WebULMHostDeactivateLicenseErrorEnum error, out long retDeActivatedLicenseID, out string retFirstActiveLicenseFileOriginalName, System.IAsyncResult result) {
            return base.Channel.EndDeactivateLicense(out error, out retDeActivatedLicenseID, out retFirstActiveLicenseFileOriginalName, result);
        }
        
        private System.IAsyncResult OnBeginDeactivateLicense(object[] inValues, System.AsyncCallback callback, object asyncState) {
            string clientKey = ((string)(inValues[0]));
            long userID = ((long)(inValues[1]));
            byte[] userSecurityToken = ((byte[])(inValues[2]));
            byte[] hostIDEncrypted = ((byte[])(inValues[3]));
            return this.BeginDeactivateLicense(clientKey, userID, userSecurityToken, hostIDEncrypted, callback, asyncState);
        }
        
        private object[] OnEndDeactivateLicense(System.IAsyncResult result) {
            WebULMHostDeactivateLicenseErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostDeactivateLicenseErrorEnum>();
            long retDeActivatedLicenseID = this.GetDefaultValueForInitialization<long>();
            string retFirstActiveLicenseFileOriginalName = this.GetDefaultValueForInitialization<string>();
            bool retVal = this.EndDeactivateLicense(out error, out retDeActivatedLicenseID, out retFirstActiveLicenseFileOriginalName, result);
            return new object[] {
                    error,
                    retDeActivatedLicenseID,
                    retFirstActiveLicenseFileOriginalName,
                    retVal};
        }
        
        private void OnDeactivateLicenseCompleted(object state) {
            if ((this.deactivateLicenseCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.deactivateLicenseCompleted(this, new DeactivateLicenseCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void DeactivateLicenseAsync(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted) {
            this.DeactivateLicenseAsync(clientKey, userID, userSecurityToken, hostIDEncrypted, null);
        }
    }
}
