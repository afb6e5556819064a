namespace WebULMConfig.WebULMHost {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="IntegrationStubsEmployeeModifyAvailableFieldEnum", Namespace="http://www.dradalix.com/webULM/IntegrationStubsTypes/2007/07")]
    public enum IntegrationStubsEmployeeModifyAvailableFieldEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute(Value="Username")]
        Username = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute(Value="Password")]
        Password = 1,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "Email")]
        Email = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute(Value="Name")]
        Name = 3,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "GlobalAccountAdministrator")]
        GlobalAccountAdministrator = 4,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "DefaultEmployeeGroupID")]
        DefaultEmployeeGroupID = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute(Value="LanguageID")]
        LanguageID = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute(Value="PhoneNumber")]
        PhoneNumber = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute(Value="HomeURL")]
        HomeURL = 8,
        
        [System.Runtime.Serialization.EnumMemberAttribute(Value="UserID")]
        UserID = 9,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "ADUsername")]
        ADUsername = 10,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "Office")]
        Office = 11,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "Business")]
        Business = 12,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "Cell")]
        Cell = 13,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "Fax")]
        Fax = 14,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "Address")]
        Address = 15,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "TranslationSet")]
        TranslationSet = 16,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "SignatureFileName")]
        SignatureFileName = 17,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "TwoFactorAuthentication1ID")]
        TwoFactorAuthentication1ID = 18,

        [System.Runtime.Serialization.EnumMemberAttribute(Value = "TwoFactorAuthentication2ID")]
        TwoFactorAuthentication2ID = 19,
    }
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        
        public event System.EventHandler<DeactivateLicense2CompletedEventArgs> DeactivateLicense2Completed;
        
        public bool DenyPendingLicenseRequest(out WebULMHostDenyPendingLicenseRequestErrorEnum error, long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, string denialReason) {
            return base.Channel.DenyPendingLicenseRequest(out error, employeeID, employeeSecurityToken, pendingLicenseRequestID, denialReason);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginDenyPendingLicenseRequest(long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, string denialReason, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDenyPendingLicenseRequest(employeeID, employeeSecurityToken, pendingLicenseRequestID, denialReason, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndDenyPendingLicenseRequest(out WebULMHostDenyPendingLicenseRequestErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndDenyPendingLicenseRequest(out error, result);
        }
        
        private System.IAsyncResult OnBeginDenyPendingLicenseRequest(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long pendingLicenseRequestID = ((long)(inValues[2]));
            string denialReason = ((string)(inValues[3]));
            return this.BeginDenyPendingLicenseRequest(employeeID, employeeSecurityToken, pendingLicenseRequestID, denialReason, callback, asyncState);
        }
        
        private object[] OnEndDenyPendingLicenseRequest(System.IAsyncResult result) {
            WebULMHostDenyPendingLicenseRequestErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostDenyPendingLicenseRequestErrorEnum>();
            bool retVal = this.EndDenyPendingLicenseRequest(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        private void OnDenyPendingLicenseRequestCompleted(object state) {
            if ((this.denyPendingLicenseRequestCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.denyPendingLicenseRequestCompleted(this, new DenyPendingLicenseRequestCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void DenyPendingLicenseRequestAsync(long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, string denialReason) {
            this.DenyPendingLicenseRequestAsync(employeeID, employeeSecurityToken, pendingLicenseRequestID, denialReason, null);
        }
        
        public void DenyPendingLicenseRequestAsync(long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, string denialReason, object userState) {
            if ((this.onBeginDenyPendingLicenseRequestDelegate == null)) {
                this.onBeginDenyPendingLicenseRequestDelegate = new BeginOperationDelegate(this.OnBeginDenyPendingLicenseRequest);
            }
            if ((this.onEndDenyPendingLicenseRequestDelegate == null)) {
                this.onEndDenyPendingLicenseRequestDelegate = new EndOperationDelegate(this.OnEndDenyPendingLicenseRequest);
            }
            if ((this.onDenyPendingLicenseRequestCompletedDelegate == null)) {
                this.onDenyPendingLicenseRequestCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDenyPendingLicenseRequestCompleted);
            }
            base.InvokeAsync(this.onBeginDenyPendingLicenseRequestDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        pendingLicenseRequestID,
                        denialReason}, this.onEndDenyPendingLicenseRequestDelegate, this.onDenyPendingLicenseRequestCompletedDelegate, userState);
        }
        
        public bool QueryPendingLicenseRequestsForApproval(out WebULMHostQueryPendingLicenseRequestsForApprovalErrorEnum error, out WebULMHostPendingLicenseRequestInfo[] retPendingRequestInfos, long employeeID, byte[] employeeSecurityToken, WebULMHostOrderTypeEnum2[] orderTypes) {
            return base.Channel.QueryPendingLicenseRequestsForApproval(out error, out retPendingRequestInfos, employeeID, employeeSecurityToken, orderTypes);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryPendingLicenseRequestsForApproval(long employeeID, byte[] employeeSecurityToken, WebULMHostOrderTypeEnum2[] orderTypes, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryPendingLicenseRequestsForApproval(employeeID, employeeSecurityToken, orderTypes, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryPendingLicenseRequestsForApproval(out WebULMHostQueryPendingLicenseRequestsForApprovalErrorEnum error, out WebULMHostPendingLicenseRequestInfo[] retPendingRequestInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryPendingLicenseRequestsForApproval(out error, out retPendingRequestInfos, result);
        }
        
        private System.IAsyncResult OnBeginQueryPendingLicenseRequestsForApproval(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            WebULMHostOrderTypeEnum2[] orderTypes = ((WebULMHostOrderTypeEnum2[])(inValues[2]));
            return this.BeginQueryPendingLicenseRequestsForApproval(employeeID, employeeSecurityToken, orderTypes, callback, asyncState);
        }
        
        private object[] OnEndQueryPendingLicenseRequestsForApproval(System.IAsyncResult result) {
            WebULMHostQueryPendingLicenseRequestsForApprovalErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostQueryPendingLicenseRequestsForApprovalErrorEnum>();
            WebULMHostPendingLicenseRequestInfo[] retPendingRequestInfos = this.GetDefaultValueForInitialization<WebULMHostPendingLicenseRequestInfo[]>();
            bool retVal = this.EndQueryPendingLicenseRequestsForApproval(out error, out retPendingRequestInfos, result);
            return new object[] {
                    error,
                    retPendingRequestInfos,
                    retVal};
        }
        
        private void OnQueryPendingLicenseRequestsForApprovalCompleted(object state) {
            if ((this.queryPendingLicenseRequestsForApprovalCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.queryPendingLicenseRequestsForApprovalCompleted(this, new QueryPendingLicenseRequestsForApprovalCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void QueryPendingLicenseRequestsForApprovalAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostOrderTypeEnum2[] orderTypes) {
            this.QueryPendingLicenseRequestsForApprovalAsync(employeeID, employeeSecurityToken, orderTypes, null);
        }
        
        public void QueryPendingLicenseRequestsForApprovalAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostOrderTypeEnum2[] orderTypes, object userState) {
            if ((this.onBeginQueryPendingLicenseRequestsForApprovalDelegate == null)) {
                this.onBeginQueryPendingLicenseRequestsForApprovalDelegate = new BeginOperationDelegate(this.OnBeginQueryPendingLicenseRequestsForApproval);
            }
            if ((this.onEndQueryPendingLicenseRequestsForApprovalDelegate == null)) {
                this.onEndQueryPendingLicenseRequestsForApprovalDelegate = new EndOperationDelegate(this.OnEndQueryPendingLicenseRequestsForApproval);
            }
            if ((this.onQueryPendingLicenseRequestsForApprovalCompletedDelegate == null)) {
                this.onQueryPendingLicenseRequestsForApprovalCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryPendingLicenseRequestsForApprovalCompleted);
            }
            base.InvokeAsync(this.onBeginQueryPendingLicenseRequestsForApprovalDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        orderTypes}, this.onEndQueryPendingLicenseRequestsForApprovalDelegate, this.onQueryPendingLicenseRequestsForApprovalCompletedDelegate, userState);
        }
        
        public bool UserCanDownloadForOrder(out WebULMHostUserCanDownloadForOrderErrorEnum error, out WebULMHostProductInfo2 retProductInfo, long userID, byte[] userSecurityToken, string orderKey, long productID) {
            return base.Channel.UserCanDownloadForOrder(out error, out retProductInfo, userID, userSecurityToken, orderKey, productID);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUserCanDownloadForOrder(long userID, byte[] userSecurityToken, string orderKey, long productID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUserCanDownloadForOrder(userID, userSecurityToken, orderKey, productID, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUserCanDownloadForOrder(out WebULMHostUserCanDownloadForOrderErrorEnum error, out WebULMHostProductInfo2 retProductInfo, System.IAsyncResult result) {
            return base.Channel.EndUserCanDownloadForOrder(out error, out retProductInfo, result);
        }
        
        private System.IAsyncResult OnBeginUserCanDownloadForOrder(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string orderKey = ((string)(inValues[2]));
            long productID = ((long)(inValues[3]));
            return this.BeginUserCanDownloadForOrder(userID, userSecurityToken, orderKey, productID, callback, asyncState);
        }
        
        private object[] OnEndUserCanDownloadForOrder(System.IAsyncResult result) {
            WebULMHostUserCanDownloadForOrderErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostUserCanDownloadForOrderErrorEnum>();
            WebULMHostProductInfo2 retProductInfo = this.GetDefaultValueForInitialization<WebULMHostProductInfo2>();
            bool retVal = this.EndUserCanDownloadForOrder(out error, out retProductInfo, result);
            return new object[] {
                    error,
                    retProductInfo,
                    retVal};
        }
        
        private void OnUserCanDownloadForOrderCompleted(object state) {
            if ((this.userCanDownloadForOrderCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.userCanDownloadForOrderCompleted(this, new UserCanDownloadForOrderCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void UserCanDownloadForOrderAsync(long userID, byte[] userSecurityToken, string orderKey, long productID) {
            this.UserCanDownloadForOrderAsync(userID, userSecurityToken, orderKey, productID, null);
        }
        
        public void UserCanDownloadForOrderAsync(long userID, byte[] userSecurityToken, string orderKey, long productID, object userState) {
            if ((this.onBeginUserCanDownloadForOrderDelegate == null)) {
                this.onBeginUserCanDownloadForOrderDelegate = new BeginOperationDelegate(this.OnBeginUserCanDownloadForOrder);
            }
            if ((this.onEndUserCanDownloadForOrderDelegate == null)) {
                this.onEndUserCanDownloadForOrderDelegate = new EndOperationDelegate(this.OnEndUserCanDownloadForOrder);
            }
            if ((this.onUserCanDownloadForOrderCompletedDelegate == null)) {
                this.onUserCanDownloadForOrderCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUserCanDownloadForOrderCompleted);
            }
            base.InvokeAsync(this.onBeginUserCanDownloadForOrderDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        orderKey,
                        productID}, this.onEndUserCanDownloadForOrderDelegate, this.onUserCanDownloadForOrderCompletedDelegate, userState);
        }
        
        public bool DownloadAvailable(out WebULMHostDownloadAvailableErrorEnum error, out WebULMHostDownloadFileInfo retDownloadFileInfo, long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey) {
            return base.Channel.DownloadAvailable(out error, out retDownloadFileInfo, userID, userSecurityToken, orderKey, downloadFileKey);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginDownloadAvailable(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDownloadAvailable(userID, userSecurityToken, orderKey, downloadFileKey, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndDownloadAvailable(out WebULMHostDownloadAvailableErrorEnum error, out WebULMHostDownloadFileInfo retDownloadFileInfo, System.IAsyncResult result) {
            return base.Channel.EndDownloadAvailable(out error, out retDownloadFileInfo, result);
        }
        
        private System.IAsyncResult OnBeginDownloadAvailable(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string orderKey = ((string)(inValues[2]));
            System.Guid downloadFileKey = ((System.Guid)(inValues[3]));
            return this.BeginDownloadAvailable(userID, userSecurityToken, orderKey, downloadFileKey, callback, asyncState);
        }
        
        private object[] OnEndDownloadAvailable(System.IAsyncResult result) {
            WebULMHostDownloadAvailableErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostDownloadAvailableErrorEnum>();
            WebULMHostDownloadFileInfo retDownloadFileInfo = this.GetDefaultValueForInitialization<WebULMHostDownloadFileInfo>();
            bool retVal = this.EndDownloadAvailable(out error, out retDownloadFileInfo, result);
            return new object[] {
                    error,
                    retDownloadFileInfo,
                    retVal};
        }
        
        private void OnDownloadAvailableCompleted(object state) {
            if ((this.downloadAvailableCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.downloadAvailableCompleted(this, new DownloadAvailableCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void DownloadAvailableAsync(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey) {
            this.DownloadAvailableAsync(userID, userSecurityToken, orderKey, downloadFileKey, null);
        }
        
        public void DownloadAvailableAsync(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, object userState) {
            if ((this.onBeginDownloadAvailableDelegate == null)) {
                this.onBeginDownloadAvailableDelegate = new BeginOperationDelegate(this.OnBeginDownloadAvailable);
            }
            if ((this.onEndDownloadAvailableDelegate == null)) {
                this.onEndDownloadAvailableDelegate = new EndOperationDelegate(this.OnEndDownloadAvailable);
            }
            if ((this.onDownloadAvailableCompletedDelegate == null)) {
                this.onDownloadAvailableCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDownloadAvailableCompleted);
            }
            base.InvokeAsync(this.onBeginDownloadAvailableDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        orderKey,
                        downloadFileKey}, this.onEndDownloadAvailableDelegate, this.onDownloadAvailableCompletedDelegate, userState);
        }
        
        public bool ConcatenateLicenses(out WebULMHostConcatenateLicensesErrorEnum error, out string retLicenseXML, long employeeID, byte[] employeeSecurityToken, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, string orderKey) {
            return base.Channel.ConcatenateLicenses(out error, out retLicenseXML, employeeID, employeeSecurityToken, productIDs, licenseTemplateIDs, licenseXMLs, orderKey);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginConcatenateLicenses(long employeeID, byte[] employeeSecurityToken, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, string orderKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginConcatenateLicenses(employeeID, employeeSecurityToken, productIDs, licenseTemplateIDs, licenseXMLs, orderKey, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndConcatenateLicenses(out WebULMHostConcatenateLicensesErrorEnum error, out string retLicenseXML, System.IAsyncResult result) {
            return base.Channel.EndConcatenateLicenses(out error, out retLicenseXML, result);
        }
        
        private System.IAsyncResult OnBeginConcatenateLicenses(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long[] productIDs = ((long[])(inValues[2]));
            long[] licenseTemplateIDs = ((long[])(inValues[3]));
            string[] licenseXMLs = ((string[])(inValues[4]));
            string orderKey = ((string)(inValues[5]));
            return this.BeginConcatenateLicenses(employeeID, employeeSecurityToken, productIDs, licenseTemplateIDs, licenseXMLs, orderKey, callback, asyncState);
        }
        
        private object[] OnEndConcatenateLicenses(System.IAsyncResult result) {
            WebULMHostConcatenateLicensesErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostConcatenateLicensesErrorEnum>();
            string retLicenseXML = this.GetDefaultValueForInitialization<string>();
            bool retVal = this.EndConcatenateLicenses(out error, out retLicenseXML, result);
            return new object[] {
                    error,
                    retLicenseXML,
                    retVal};
        }
        
        private void OnConcatenateLicensesCompleted(object state) {
            if ((this.concatenateLicensesCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.concatenateLicensesCompleted(this, new ConcatenateLicensesCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void ConcatenateLicensesAsync(long employeeID, byte[] employeeSecurityToken, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, string orderKey) {
            this.ConcatenateLicensesAsync(employeeID, employeeSecurityToken, productIDs, licenseTemplateIDs, licenseXMLs, orderKey, null);
        }
        
        public void ConcatenateLicensesAsync(long employeeID, byte[] employeeSecurityToken, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, string orderKey, object userState) {
            if ((this.onBeginConcatenateLicensesDelegate == null)) {
                this.onBeginConcatenateLicensesDelegate = new BeginOperationDelegate(this.OnBeginConcatenateLicenses);
            }
            if ((this.onEndConcatenateLicensesDelegate == null)) {
                this.onEndConcatenateLicensesDelegate = new EndOperationDelegate(this.OnEndConcatenateLicenses);
            }
            if ((this.onConcatenateLicensesCompletedDelegate == null)) {
                this.onConcatenateLicensesCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnConcatenateLicensesCompleted);
            }
            base.InvokeAsync(this.onBeginConcatenateLicensesDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productIDs,
                        licenseTemplateIDs,
                        licenseXMLs,
                        orderKey}, this.onEndConcatenateLicensesDelegate, this.onConcatenateLicensesCompletedDelegate, userState);
        }
        
        public bool AddOrUpdateOrderAttachment(out WebULMHostAddOrUpdateOrderAttachmentErrorEnum error, out long retOrderAttachmentID, long employeeID, byte[] employeeSecurityToken, long orderID, string fileName, byte[] fileContents) {
            return base.Channel.AddOrUpdateOrderAttachment(out error, out retOrderAttachmentID, employeeID, employeeSecurityToken, orderID, fileName, fileContents);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddOrUpdateOrderAttachment(long employeeID, byte[] employeeSecurityToken, long orderID, string fileName, byte[] fileContents, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddOrUpdateOrderAttachment(employeeID, employeeSecurityToken, orderID, fileName, fileContents, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddOrUpdateOrderAttachment(out WebULMHostAddOrUpdateOrderAttachmentErrorEnum error, out long retOrderAttachmentID, System.IAsyncResult result) {
            return base.Channel.EndAddOrUpdateOrderAttachment(out error, out retOrderAttachmentID, result);
        }
        
        private System.IAsyncResult OnBeginAddOrUpdateOrderAttachment(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long orderID = ((long)(inValues[2]));
            string fileName = ((string)(inValues[3]));
            byte[] fileContents = ((byte[])(inValues[4]));
            return this.BeginAddOrUpdateOrderAttachment(employeeID, employeeSecurityToken, orderID, fileName, fileContents, callback, asyncState);
        }
        
        private object[] OnEndAddOrUpdateOrderAttachment(System.IAsyncResult result) {
            WebULMHostAddOrUpdateOrderAttachmentErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostAddOrUpdateOrderAttachmentErrorEnum>();
            long retOrderAttachmentID = this.GetDefaultValueForInitialization<long>();
            bool retVal = this.EndAddOrUpdateOrderAttachment(out error, out retOrderAttachmentID, result);
            return new object[] {
                    error,
                    retOrderAttachmentID,
                    retVal};
        }
        
        private void OnAddOrUpdateOrderAttachmentCompleted(object state) {
            if ((this.addOrUpdateOrderAttachmentCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.addOrUpdateOrderAttachmentCompleted(this, new AddOrUpdateOrderAttachmentCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void AddOrUpdateOrderAttachmentAsync(long employeeID, byte[] employeeSecurityToken, long orderID, string fileName, byte[] fileContents) {
            this.AddOrUpdateOrderAttachmentAsync(employeeID, employeeSecurityToken, orderID, fileName, fileContents, null);
        }
        
        public void AddOrUpdateOrderAttachmentAsync(long employeeID, byte[] employeeSecurityToken, long orderID, string fileName, byte[] fileContents, object userState) {
            if ((this.onBeginAddOrUpdateOrderAttachmentDelegate == null)) {
                this.onBeginAddOrUpdateOrderAttachmentDelegate = new BeginOperationDelegate(this.OnBeginAddOrUpdateOrderAttachment);
            }
            if ((this.onEndAddOrUpdateOrderAttachmentDelegate == null)) {
                this.onEndAddOrUpdateOrderAttachmentDelegate = new EndOperationDelegate(this.OnEndAddOrUpdateOrderAttachment);
            }
            if ((this.onAddOrUpdateOrderAttachmentCompletedDelegate == null)) {
                this.onAddOrUpdateOrderAttachmentCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddOrUpdateOrderAttachmentCompleted);
            }
            base.InvokeAsync(this.onBeginAddOrUpdateOrderAttachmentDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        orderID,
                        fileName,
                        fileContents}, this.onEndAddOrUpdateOrderAttachmentDelegate, this.onAddOrUpdateOrderAttachmentCompletedDelegate, userState);
        }
        
        public bool QueryAttachmentsForOrder(out WebULMHostQueryAttachmentsForOrderErrorEnum error, out WebULMHostAttachmentInfo[] retOrderAttachmentInfos, long employeeID, byte[] employeeSecurityToken, long orderID) {
            return base.Channel.QueryAttachmentsForOrder(out error, out retOrderAttachmentInfos, employeeID, employeeSecurityToken, orderID);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryAttachmentsForOrder(long employeeID, byte[] employeeSecurityToken, long orderID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryAttachmentsForOrder(employeeID, employeeSecurityToken, orderID, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryAttachmentsForOrder(out WebULMHostQueryAttachmentsForOrderErrorEnum error, out WebULMHostAttachmentInfo[] retOrderAttachmentInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryAttachmentsForOrder(out error, out retOrderAttachmentInfos, result);
        }
        
        private System.IAsyncResult OnBeginQueryAttachmentsForOrder(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long orderID = ((long)(inValues[2]));
            return this.BeginQueryAttachmentsForOrder(employeeID, employeeSecurityToken, orderID, callback, asyncState);
        }
        
        private object[] OnEndQueryAttachmentsForOrder(System.IAsyncResult result) {
            WebULMHostQueryAttachmentsForOrderErrorEnum error = this.GetDefaultValueForInitialization<WebULMHostQueryAttachmentsForOrderErrorEnum>();
            WebULMHostAttachmentInfo[] retOrderAttachmentInfos = this.GetDefaultValueForInitialization<WebULMHostAttachmentInfo[]>();
            bool retVal = this.EndQueryAttachmentsForOrder(out error, out retOrderAttachmentInfos, result);
            return new object[] {
                    error,
                    retOrderAttachmentInfos,
                    retVal};
        }
        
        private void OnQueryAttachmentsForOrderCompleted(object state) {
            if ((this.queryAttachmentsForOrderCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.queryAttachmentsForOrderCompleted(this, new QueryAttachmentsForOrderCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        public void QueryAttachmentsForOrderAsync(long employeeID, byte[] employeeSecurityToken, long orderID) {
            this.QueryAttachmentsForOrderAsync(employeeID, employeeSecurityToken, orderID, null);
        }
        
        public void QueryAttachmentsForOrderAsync(long employeeID, byte[] employeeSecurityToken, long orderID, object userState) {
            if ((this.onBeginQueryAttachmentsForOrderDelegate == null)) {
                this.onBeginQueryAttachmentsForOrderDelegate = new BeginOperationDelegate(this.OnBeginQueryAttachmentsForOrder);
            }
            if ((this.onEndQueryAttachmentsForOrderDelegate == null)) {
                this.onEndQueryAttachmentsForOrderDelegate = new EndOperationDelegate(this.OnEndQueryAttachmentsForOrder);
            }
            if ((this.onQueryAttachmentsForOrderCompletedDelegate == null)) {
                this.onQueryAttachmentsForOrderCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryAttachmentsForOrderCompleted);
            }
            base.InvokeAsync(this.onBeginQueryAttachmentsForOrderDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        orderID}, this.onEndQueryAttachmentsForOrderDelegate, this.onQueryAttachmentsForOrderCompletedDelegate, userState);
        }
        
        public bool QueryChildOrderInfos(out WebULMHostChildOrdersErrorEnum error, out WebULMHostChildOrderInfo[] retChildOrderInfos, long employeeOrUserID, byte[] securityToken, long parentOrderID, bool deactivateds) {
            return base.Channel.QueryChildOrderInfos(out error, out retChildOrderInfos, employeeOrUserID, securityToken, parentOrderID, deactivateds);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryChildOrderInfos(long employeeOrUserID, byte[] securityToken, long parentOrderID, bool deactivateds, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryChildOrderInfos(employeeOrUserID, securityToken, parentOrderID, deactivateds, callback, asyncState);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryChildOrderInfos(out WebULMHostChildOrdersErrorEnum error, out WebULMHostChildOrderInfo[] retChildOrderInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryChildOrderInfos(out error, out retChildOrderInfos, result);
        }
        
        private System.IAsyncResult OnBeginQueryChildOrderInfos(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            long parentOrderID = ((long)(inValues[2]));
            bool deactivateds = ((bool)(inValues[3]));
            return this.BeginQueryChildOrderInfos(employeeOrUserID, securityToken, parentOrderID, deactivateds, callback, asyncState);
        }
    }
}
