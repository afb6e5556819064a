namespace WebULMConfig.WebULMHost {
    [System.ServiceModel.ServiceContractAttribute(ConfigurationName="WebULMHost.WebULMHost")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public interface WebULMHost {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DenyPendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/DenyPendingLicenseRequestResponse")]
        bool DenyPendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostDenyPendingLicenseRequestErrorEnum error, long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, string denialReason);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DenyPendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/DenyPendingLicenseRequestResponse")]
        System.IAsyncResult BeginDenyPendingLicenseRequest(long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, string denialReason, System.AsyncCallback callback, object asyncState);
        
        bool EndDenyPendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostDenyPendingLicenseRequestErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryPendingLicenseRequestsForApproval", ReplyAction="http://tempuri.org/WebULMHost/QueryPendingLicenseRequestsForApprovalResponse")]
        bool QueryPendingLicenseRequestsForApproval(out WebULMConfig.WebULMHost.WebULMHostQueryPendingLicenseRequestsForApprovalErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostPendingLicenseRequestInfo[] retPendingRequestInfos, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryPendingLicenseRequestsForApproval", ReplyAction="http://tempuri.org/WebULMHost/QueryPendingLicenseRequestsForApprovalResponse")]
        System.IAsyncResult BeginQueryPendingLicenseRequestsForApproval(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryPendingLicenseRequestsForApproval(out WebULMConfig.WebULMHost.WebULMHostQueryPendingLicenseRequestsForApprovalErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostPendingLicenseRequestInfo[] retPendingRequestInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UserCanDownloadForOrder", ReplyAction="http://tempuri.org/WebULMHost/UserCanDownloadForOrderResponse")]
        bool UserCanDownloadForOrder(out WebULMConfig.WebULMHost.WebULMHostUserCanDownloadForOrderErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2 retProductInfo, long userID, byte[] userSecurityToken, string orderKey, long productID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UserCanDownloadForOrder", ReplyAction="http://tempuri.org/WebULMHost/UserCanDownloadForOrderResponse")]
        System.IAsyncResult BeginUserCanDownloadForOrder(long userID, byte[] userSecurityToken, string orderKey, long productID, System.AsyncCallback callback, object asyncState);
        
        bool EndUserCanDownloadForOrder(out WebULMConfig.WebULMHost.WebULMHostUserCanDownloadForOrderErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2 retProductInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DownloadAvailable", ReplyAction="http://tempuri.org/WebULMHost/DownloadAvailableResponse")]
        bool DownloadAvailable(out WebULMConfig.WebULMHost.WebULMHostDownloadAvailableErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadFileInfo retDownloadFileInfo, long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DownloadAvailable", ReplyAction="http://tempuri.org/WebULMHost/DownloadAvailableResponse")]
        System.IAsyncResult BeginDownloadAvailable(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, System.AsyncCallback callback, object asyncState);
        
        bool EndDownloadAvailable(out WebULMConfig.WebULMHost.WebULMHostDownloadAvailableErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadFileInfo retDownloadFileInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ConcatenateLicenses", ReplyAction="http://tempuri.org/WebULMHost/ConcatenateLicensesResponse")]
        bool ConcatenateLicenses(out WebULMConfig.WebULMHost.WebULMHostConcatenateLicensesErrorEnum error, out string retLicenseXML, long employeeID, byte[] employeeSecurityToken, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, string orderKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ConcatenateLicenses", ReplyAction="http://tempuri.org/WebULMHost/ConcatenateLicensesResponse")]
        System.IAsyncResult BeginConcatenateLicenses(long employeeID, byte[] employeeSecurityToken, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, string orderKey, System.AsyncCallback callback, object asyncState);
        
        bool EndConcatenateLicenses(out WebULMConfig.WebULMHost.WebULMHostConcatenateLicensesErrorEnum error, out string retLicenseXML, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddOrUpdateOrderAttachment", ReplyAction="http://tempuri.org/WebULMHost/AddOrUpdateOrderAttachmentResponse")]
        bool AddOrUpdateOrderAttachment(out WebULMConfig.WebULMHost.WebULMHostAddOrUpdateOrderAttachmentErrorEnum error, out long retOrderAttachmentID, long employeeID, byte[] employeeSecurityToken, long orderID, string fileName, byte[] fileContents);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddOrUpdateOrderAttachment", ReplyAction="http://tempuri.org/WebULMHost/AddOrUpdateOrderAttachmentResponse")]
        System.IAsyncResult BeginAddOrUpdateOrderAttachment(long employeeID, byte[] employeeSecurityToken, long orderID, string fileName, byte[] fileContents, System.AsyncCallback callback, object asyncState);
        
        bool EndAddOrUpdateOrderAttachment(out WebULMConfig.WebULMHost.WebULMHostAddOrUpdateOrderAttachmentErrorEnum error, out long retOrderAttachmentID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryAttachmentsForOrder", ReplyAction="http://tempuri.org/WebULMHost/QueryAttachmentsForOrderResponse")]
        bool QueryAttachmentsForOrder(out WebULMConfig.WebULMHost.WebULMHostQueryAttachmentsForOrderErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostAttachmentInfo[] retOrderAttachmentInfos, long employeeID, byte[] employeeSecurityToken, long orderID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryAttachmentsForOrder", ReplyAction="http://tempuri.org/WebULMHost/QueryAttachmentsForOrderResponse")]
        System.IAsyncResult BeginQueryAttachmentsForOrder(long employeeID, byte[] employeeSecurityToken, long orderID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryAttachmentsForOrder(out WebULMConfig.WebULMHost.WebULMHostQueryAttachmentsForOrderErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostAttachmentInfo[] retOrderAttachmentInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryChildOrderInfos", ReplyAction="http://tempuri.org/WebULMHost/QueryChildOrderInfosResponse")]
        bool QueryChildOrderInfos(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostChildOrderInfo[] retChildOrderInfos, long employeeOrUserID, byte[] securityToken, long parentOrderID, bool deactivateds);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryChildOrderInfos", ReplyAction="http://tempuri.org/WebULMHost/QueryChildOrderInfosResponse")]
        System.IAsyncResult BeginQueryChildOrderInfos(long employeeOrUserID, byte[] securityToken, long parentOrderID, bool deactivateds, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryChildOrderInfos(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostChildOrderInfo[] retChildOrderInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ActivateChildOrder", ReplyAction="http://tempuri.org/WebULMHost/ActivateChildOrderResponse")]
        bool ActivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostChildOrderInfo retChildOrderInfo, long employeeOrUserID, byte[] securityToken, long parentOrderID, string optionalIntendedRecipientEmail);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ActivateChildOrder", ReplyAction="http://tempuri.org/WebULMHost/ActivateChildOrderResponse")]
        System.IAsyncResult BeginActivateChildOrder(long employeeOrUserID, byte[] securityToken, long parentOrderID, string optionalIntendedRecipientEmail, System.AsyncCallback callback, object asyncState);
        
        bool EndActivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostChildOrderInfo retChildOrderInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/EnableChildOrder", ReplyAction="http://tempuri.org/WebULMHost/EnableChildOrderResponse")]
        bool EnableChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool enable, string disableReason);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/EnableChildOrder", ReplyAction="http://tempuri.org/WebULMHost/EnableChildOrderResponse")]
        System.IAsyncResult BeginEnableChildOrder(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool enable, string disableReason, System.AsyncCallback callback, object asyncState);
        
        bool EndEnableChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DeactivateChildOrder", ReplyAction="http://tempuri.org/WebULMHost/DeactivateChildOrderResponse")]
        bool DeactivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool disableOnly);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DeactivateChildOrder", ReplyAction="http://tempuri.org/WebULMHost/DeactivateChildOrderResponse")]
        System.IAsyncResult BeginDeactivateChildOrder(long employeeOrUserID, byte[] securityToken, long parentOrderID, long childOrderID, bool disableOnly, System.AsyncCallback callback, object asyncState);
        
        bool EndDeactivateChildOrder(out WebULMConfig.WebULMHost.WebULMHostChildOrdersErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DownloadOrderAttachment", ReplyAction="http://tempuri.org/WebULMHost/DownloadOrderAttachmentResponse")]
        bool DownloadOrderAttachment(out WebULMConfig.WebULMHost.WebULMHostDownloadOrderAttachmentErrorEnum error, out byte[] retOrderAttachment, out string retOrderAttachmentFileName, long employeeID, byte[] employeeSecurityToken, long orderAttachmentID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DownloadOrderAttachment", ReplyAction="http://tempuri.org/WebULMHost/DownloadOrderAttachmentResponse")]
        System.IAsyncResult BeginDownloadOrderAttachment(long employeeID, byte[] employeeSecurityToken, long orderAttachmentID, System.AsyncCallback callback, object asyncState);
        
        bool EndDownloadOrderAttachment(out WebULMConfig.WebULMHost.WebULMHostDownloadOrderAttachmentErrorEnum error, out byte[] retOrderAttachment, out string retOrderAttachmentFileName, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateOrderInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateOrderInfoResponse")]
        bool UpdateOrderInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateOrderInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, bool deleteIt, WebULMConfig.WebULMHost.WebULMHostOrderInfo2 orderInfo);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateOrderInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateOrderInfoResponse")]
        System.IAsyncResult BeginUpdateOrderInfo(long employeeID, byte[] employeeSecurityToken, bool deleteIt, WebULMConfig.WebULMHost.WebULMHostOrderInfo2 orderInfo, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateOrderInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateOrderInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetMailRoutingInfos", ReplyAction="http://tempuri.org/WebULMHost/GetMailRoutingInfosResponse")]
        bool GetMailRoutingInfos(out WebULMConfig.WebULMHost.WebULMHostGetMailRoutingInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostMailRoutingInfo[] retMailRoutingInfos);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetMailRoutingInfos", ReplyAction="http://tempuri.org/WebULMHost/GetMailRoutingInfosResponse")]
        System.IAsyncResult BeginGetMailRoutingInfos(System.AsyncCallback callback, object asyncState);
        
        bool EndGetMailRoutingInfos(out WebULMConfig.WebULMHost.WebULMHostGetMailRoutingInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostMailRoutingInfo[] retMailRoutingInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetCountriesList", ReplyAction="http://tempuri.org/WebULMHost/GetCountriesListResponse")]
        bool GetCountriesList(out WebULMConfig.WebULMHost.WebULMHostCountriesAndPolesErrorEnum error, out string[] retCountries);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetCountriesList", ReplyAction="http://tempuri.org/WebULMHost/GetCountriesListResponse")]
        System.IAsyncResult BeginGetCountriesList(System.AsyncCallback callback, object asyncState);
        
        bool EndGetCountriesList(out WebULMConfig.WebULMHost.WebULMHostCountriesAndPolesErrorEnum error, out string[] retCountries, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetDiagnosticLogContents", ReplyAction="http://tempuri.org/WebULMHost/GetDiagnosticLogContentsResponse")]
        bool GetDiagnosticLogContents(out WebULMConfig.WebULMHost.WebULMHostGetDiagnosticLogContentsErrorEnum error, out string retLogContents, long employeeID, byte[] employeeSecurityToken, byte[] encryptedLogContents);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetDiagnosticLogContents", ReplyAction="http://tempuri.org/WebULMHost/GetDiagnosticLogContentsResponse")]
        System.IAsyncResult BeginGetDiagnosticLogContents(long employeeID, byte[] employeeSecurityToken, byte[] encryptedLogContents, System.AsyncCallback callback, object asyncState);
        
        bool EndGetDiagnosticLogContents(out WebULMConfig.WebULMHost.WebULMHostGetDiagnosticLogContentsErrorEnum error, out string retLogContents, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/EnumerateHelpAssets", ReplyAction="http://tempuri.org/WebULMHost/EnumerateHelpAssetsResponse")]
        bool EnumerateHelpAssets(out byte[] retAvailableHelpAssetsBytes, WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum type);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/EnumerateHelpAssets", ReplyAction="http://tempuri.org/WebULMHost/EnumerateHelpAssetsResponse")]
        System.IAsyncResult BeginEnumerateHelpAssets(WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum type, System.AsyncCallback callback, object asyncState);
        
        bool EndEnumerateHelpAssets(out byte[] retAvailableHelpAssetsBytes, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddDownloadEvent", ReplyAction="http://tempuri.org/WebULMHost/AddDownloadEventResponse")]
        bool AddDownloadEvent(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum type, long speed);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddDownloadEvent", ReplyAction="http://tempuri.org/WebULMHost/AddDownloadEventResponse")]
        System.IAsyncResult BeginAddDownloadEvent(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum type, long speed, System.AsyncCallback callback, object asyncState);
        
        bool EndAddDownloadEvent(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryDownloadEvents", ReplyAction="http://tempuri.org/WebULMHost/QueryDownloadEventsResponse")]
        bool QueryDownloadEvents(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadEventInfo[] retDownloadEvents, long employeeID, byte[] employeeSecurityToken, long orderID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryDownloadEvents", ReplyAction="http://tempuri.org/WebULMHost/QueryDownloadEventsResponse")]
        System.IAsyncResult BeginQueryDownloadEvents(long employeeID, byte[] employeeSecurityToken, long orderID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryDownloadEvents(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadEventInfo[] retDownloadEvents, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetPluginAppInfos", ReplyAction="http://tempuri.org/WebULMHost/GetPluginAppInfosResponse")]
        bool GetPluginAppInfos(out WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] retPluginInfos, out int notify, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] localPluginInfos, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum filter, string userEmail);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetPluginAppInfos", ReplyAction="http://tempuri.org/WebULMHost/GetPluginAppInfosResponse")]
        System.IAsyncResult BeginGetPluginAppInfos(WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] localPluginInfos, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum filter, string userEmail, System.AsyncCallback callback, object asyncState);
        
        bool EndGetPluginAppInfos(out WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] retPluginInfos, out int notify, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/CheckComponentVersion", ReplyAction="http://tempuri.org/WebULMHost/CheckComponentVersionResponse")]
        bool CheckComponentVersion(out WebULMConfig.WebULMHost.WebULMHostCheckComponentVersionErrorEnum error, out System.Version retLatestVersion, out string retDownloadURI, long userID, byte[] userSecurityToken, string componentName, System.Version componentVersion);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/CheckComponentVersion", ReplyAction="http://tempuri.org/WebULMHost/CheckComponentVersionResponse")]
        System.IAsyncResult BeginCheckComponentVersion(long userID, byte[] userSecurityToken, string componentName, System.Version componentVersion, System.AsyncCallback callback, object asyncState);
        
        bool EndCheckComponentVersion(out WebULMConfig.WebULMHost.WebULMHostCheckComponentVersionErrorEnum error, out System.Version retLatestVersion, out string retDownloadURI, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetHIP", ReplyAction="http://tempuri.org/WebULMHost/GetHIPResponse")]
        bool GetHIP(out byte[] retPngBitmapBytes, out string retCacheKey, int tokenLen, int width, int height, string fontFamily);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetHIP", ReplyAction="http://tempuri.org/WebULMHost/GetHIPResponse")]
        System.IAsyncResult BeginGetHIP(int tokenLen, int width, int height, string fontFamily, System.AsyncCallback callback, object asyncState);
        
        bool EndGetHIP(out byte[] retPngBitmapBytes, out string retCacheKey, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetWelcomeMessages", ReplyAction="http://tempuri.org/WebULMHost/GetWelcomeMessagesResponse")]
        bool GetWelcomeMessages(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retXamlMessages, WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType type);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetWelcomeMessages", ReplyAction="http://tempuri.org/WebULMHost/GetWelcomeMessagesResponse")]
        System.IAsyncResult BeginGetWelcomeMessages(WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType type, System.AsyncCallback callback, object asyncState);
        
        bool EndGetWelcomeMessages(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retXamlMessages, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DeactivateLicenseOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/DeactivateLicenseOnBehalfOfCustomerResponse")]
        bool DeactivateLicenseOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out string retFirstActiveLicenseFileOriginalName, string clientKey, long employeeID, byte[] employeeSecurityToken, byte[] hostIDEncrypted);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DeactivateLicenseOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/DeactivateLicenseOnBehalfOfCustomerResponse")]
        System.IAsyncResult BeginDeactivateLicenseOnBehalfOfCustomer(string clientKey, long employeeID, byte[] employeeSecurityToken, byte[] hostIDEncrypted, System.AsyncCallback callback, object asyncState);
        
        bool EndDeactivateLicenseOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out string retFirstActiveLicenseFileOriginalName, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DownloadActiveLicenseFile", ReplyAction="http://tempuri.org/WebULMHost/DownloadActiveLicenseFileResponse")]
        bool DownloadActiveLicenseFile(out WebULMConfig.WebULMHost.WebULMHostDownloadActiveLicenseFileErrorEnum error, out byte[] retActiveLicense, out string retActiveLicenseFileName, long userID, byte[] userSecurityToken, long activeLicenseID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DownloadActiveLicenseFile", ReplyAction="http://tempuri.org/WebULMHost/DownloadActiveLicenseFileResponse")]
        System.IAsyncResult BeginDownloadActiveLicenseFile(long userID, byte[] userSecurityToken, long activeLicenseID, System.AsyncCallback callback, object asyncState);
        
        bool EndDownloadActiveLicenseFile(out WebULMConfig.WebULMHost.WebULMHostDownloadActiveLicenseFileErrorEnum error, out byte[] retActiveLicense, out string retActiveLicenseFileName, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/EmailActiveLicenseFile", ReplyAction="http://tempuri.org/WebULMHost/EmailActiveLicenseFileResponse")]
        bool EmailActiveLicenseFile(out WebULMConfig.WebULMHost.WebULMHostEmailActiveLicenseFileErrorEnum error, long userID, byte[] userSecurityToken, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/EmailActiveLicenseFile", ReplyAction="http://tempuri.org/WebULMHost/EmailActiveLicenseFileResponse")]
        System.IAsyncResult BeginEmailActiveLicenseFile(long userID, byte[] userSecurityToken, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses, System.AsyncCallback callback, object asyncState);
        
        bool EndEmailActiveLicenseFile(out WebULMConfig.WebULMHost.WebULMHostEmailActiveLicenseFileErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/EmailActiveLicenseFileOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/EmailActiveLicenseFileOnBehalfOfCustomerResponse")]
        bool EmailActiveLicenseFileOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostEmailActiveLicenseFileErrorEnum error, long employeeID, byte[] employeeSecurityToken, long customerID, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/EmailActiveLicenseFileOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/EmailActiveLicenseFileOnBehalfOfCustomerResponse")]
        System.IAsyncResult BeginEmailActiveLicenseFileOnBehalfOfCustomer(long employeeID, byte[] employeeSecurityToken, long customerID, long activeLicenseID, string[] toEmailAddresses, string[] ccEmailAddresses, System.AsyncCallback callback, object asyncState);
        
        bool EndEmailActiveLicenseFileOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostEmailActiveLicenseFileErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetOrderInfoFromClientKey", ReplyAction="http://tempuri.org/WebULMHost/GetOrderInfoFromClientKeyResponse")]
        bool GetOrderInfoFromClientKey(out WebULMConfig.WebULMHost.WebULMHostGetOrderInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo retOrder, long userID, byte[] userSecurityToken, string clientKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetOrderInfoFromClientKey", ReplyAction="http://tempuri.org/WebULMHost/GetOrderInfoFromClientKeyResponse")]
        System.IAsyncResult BeginGetOrderInfoFromClientKey(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndGetOrderInfoFromClientKey(out WebULMConfig.WebULMHost.WebULMHostGetOrderInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo retOrder, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetOrderInfoFromOrderKey", ReplyAction="http://tempuri.org/WebULMHost/GetOrderInfoFromOrderKeyResponse")]
        bool GetOrderInfoFromOrderKey(out WebULMConfig.WebULMHost.WebULMHostGetOrderInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2 retOrder, long userID, byte[] userSecurityToken, string orderKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetOrderInfoFromOrderKey", ReplyAction="http://tempuri.org/WebULMHost/GetOrderInfoFromOrderKeyResponse")]
        System.IAsyncResult BeginGetOrderInfoFromOrderKey(long userID, byte[] userSecurityToken, string orderKey, System.AsyncCallback callback, object asyncState);
        
        bool EndGetOrderInfoFromOrderKey(out WebULMConfig.WebULMHost.WebULMHostGetOrderInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2 retOrder, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/GetOrderInfo", ReplyAction="http://tempuri.org/WebULMHost/GetOrderInfoResponse")]
        bool GetOrderInfo(out WebULMConfig.WebULMHost.WebULMHostGetOrderInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2 retOrder, long employeeID, byte[] employeeSecurityToken, long orderID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/GetOrderInfo", ReplyAction="http://tempuri.org/WebULMHost/GetOrderInfoResponse")]
        System.IAsyncResult BeginGetOrderInfo(long employeeID, byte[] employeeSecurityToken, long orderID, System.AsyncCallback callback, object asyncState);
        
        bool EndGetOrderInfo(out WebULMConfig.WebULMHost.WebULMHostGetOrderInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2 retOrder, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryActiveUserInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryActiveUserInfoResponse")]
        bool QueryActiveUserInfo(out WebULMConfig.WebULMHost.WebULMHostQueryUserInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, long userID, byte[] userSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryActiveUserInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryActiveUserInfoResponse")]
        System.IAsyncResult BeginQueryActiveUserInfo(long userID, byte[] userSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryActiveUserInfo(out WebULMConfig.WebULMHost.WebULMHostQueryUserInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryUserInfoByEmail", ReplyAction="http://tempuri.org/WebULMHost/QueryUserInfoByEmailResponse")]
        bool QueryUserInfoByEmail(out WebULMConfig.WebULMHost.WebULMHostQueryUserInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, out long retExistingCustomerIDIfAny, long employeeID, byte[] employeeSecurityToken, string emailAddress);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryUserInfoByEmail", ReplyAction="http://tempuri.org/WebULMHost/QueryUserInfoByEmailResponse")]
        System.IAsyncResult BeginQueryUserInfoByEmail(long employeeID, byte[] employeeSecurityToken, string emailAddress, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryUserInfoByEmail(out WebULMConfig.WebULMHost.WebULMHostQueryUserInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, out long retExistingCustomerIDIfAny, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryUserInfos", ReplyAction="http://tempuri.org/WebULMHost/QueryUserInfosResponse")]
        bool QueryUserInfos(out WebULMConfig.WebULMHost.WebULMHostQueryUserInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostQueryUserInfosDetails retQueryUserInfosDetails, out WebULMConfig.WebULMHost.WebULMHostUserInfo[] retUserInfos, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryUserInfosDetails details);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryUserInfos", ReplyAction="http://tempuri.org/WebULMHost/QueryUserInfosResponse")]
        System.IAsyncResult BeginQueryUserInfos(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryUserInfosDetails details, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryUserInfos(out WebULMConfig.WebULMHost.WebULMHostQueryUserInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostQueryUserInfosDetails retQueryUserInfosDetails, out WebULMConfig.WebULMHost.WebULMHostUserInfo[] retUserInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryCustomerInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerInfoResponse")]
        bool QueryCustomerInfo(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo retCustomerInfo, long employeeOrUserID, byte[] securityToken, long customerID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryCustomerInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerInfoResponse")]
        System.IAsyncResult BeginQueryCustomerInfo(long employeeOrUserID, byte[] securityToken, long customerID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryCustomerInfo(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo retCustomerInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryCustomerInfos2", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerInfos2Response")]
        bool QueryCustomerInfos2(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails retQueryCustomerInfosDetails, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo[] retCustomerInfos, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails details);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryCustomerInfos2", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerInfos2Response")]
        System.IAsyncResult BeginQueryCustomerInfos2(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails details, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryCustomerInfos2(out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostQueryCustomerInfosDetails retQueryCustomerInfosDetails, out WebULMConfig.WebULMHost.WebULMHostCustomerInfo[] retCustomerInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryCustomerAllowedProducts", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerAllowedProductsResponse")]
        bool QueryCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, long employeeOrUserID, byte[] securityToken, long customerID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryCustomerAllowedProducts", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerAllowedProductsResponse")]
        System.IAsyncResult BeginQueryCustomerAllowedProducts(long employeeOrUserID, byte[] securityToken, long customerID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2[] orderTypes, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateCustomerAllowedProducts", ReplyAction="http://tempuri.org/WebULMHost/UpdateCustomerAllowedProductsResponse")]
        bool UpdateCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, long employeeID, byte[] employeeSecurityToken, long customerID, long[] allowedProductIDs);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateCustomerAllowedProducts", ReplyAction="http://tempuri.org/WebULMHost/UpdateCustomerAllowedProductsResponse")]
        System.IAsyncResult BeginUpdateCustomerAllowedProducts(long employeeID, byte[] employeeSecurityToken, long customerID, long[] allowedProductIDs, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateCustomerAllowedProducts(out WebULMConfig.WebULMHost.WebULMHostCustomerAllowedProductsErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryCustomersUsingLicense", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomersUsingLicenseResponse")]
        bool QueryCustomersUsingLicense(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retCompanyNames, out string[] retEmailAddresses, out int[] retNumLicenses, long employeeID, byte[] employeeSecurityToken, string licenseName);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryCustomersUsingLicense", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomersUsingLicenseResponse")]
        System.IAsyncResult BeginQueryCustomersUsingLicense(long employeeID, byte[] employeeSecurityToken, string licenseName, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryCustomersUsingLicense(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retCompanyNames, out string[] retEmailAddresses, out int[] retNumLicenses, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryUsersInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryUsersInfoResponse")]
        bool QueryUsersInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo[] retUserInfos, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryUsersInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryUsersInfoResponse")]
        System.IAsyncResult BeginQueryUsersInfo(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryUsersInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo[] retUserInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddProductLine", ReplyAction="http://tempuri.org/WebULMHost/AddProductLineResponse")]
        bool AddProductLine(out WebULMConfig.WebULMHost.WebULMHostAddProductLineErrorEnum error, out long retProductLineID, long employeeID, byte[] employeeSecurityToken, string name, string description, string supportEmail);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddProductLine", ReplyAction="http://tempuri.org/WebULMHost/AddProductLineResponse")]
        System.IAsyncResult BeginAddProductLine(long employeeID, byte[] employeeSecurityToken, string name, string description, string supportEmail, System.AsyncCallback callback, object asyncState);
        
        bool EndAddProductLine(out WebULMConfig.WebULMHost.WebULMHostAddProductLineErrorEnum error, out long retProductLineID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateProductLineInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateProductLineInfoResponse")]
        bool UpdateProductLineInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductLineInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, string description, string supportEmail);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateProductLineInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateProductLineInfoResponse")]
        System.IAsyncResult BeginUpdateProductLineInfo(long employeeID, byte[] employeeSecurityToken, long productLineID, string description, string supportEmail, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateProductLineInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductLineInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductLines", ReplyAction="http://tempuri.org/WebULMHost/QueryProductLinesResponse")]
        bool QueryProductLines(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductLineInfo[] retProductLineInfos, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductLines", ReplyAction="http://tempuri.org/WebULMHost/QueryProductLinesResponse")]
        System.IAsyncResult BeginQueryProductLines(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductLines(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductLineInfo[] retProductLineInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddLicenseNamespace", ReplyAction="http://tempuri.org/WebULMHost/AddLicenseNamespaceResponse")]
        bool AddLicenseNamespace(out WebULMConfig.WebULMHost.WebULMHostAddLicenseNamespaceErrorEnum error, out long retLicenseNamespaceID, long employeeID, byte[] employeeSecurityToken, string name);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddLicenseNamespace", ReplyAction="http://tempuri.org/WebULMHost/AddLicenseNamespaceResponse")]
        System.IAsyncResult BeginAddLicenseNamespace(long employeeID, byte[] employeeSecurityToken, string name, System.AsyncCallback callback, object asyncState);
        
        bool EndAddLicenseNamespace(out WebULMConfig.WebULMHost.WebULMHostAddLicenseNamespaceErrorEnum error, out long retLicenseNamespaceID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryLicenseNamespaces", ReplyAction="http://tempuri.org/WebULMHost/QueryLicenseNamespacesResponse")]
        bool QueryLicenseNamespaces(out WebULMConfig.WebULMHost.WebULMHostQueryLicenseNamespacesErrorEnum error, out long[] retLicenseNamespaceIDs, out string[] retLicenseNamespaceNames, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryLicenseNamespaces", ReplyAction="http://tempuri.org/WebULMHost/QueryLicenseNamespacesResponse")]
        System.IAsyncResult BeginQueryLicenseNamespaces(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryLicenseNamespaces(out WebULMConfig.WebULMHost.WebULMHostQueryLicenseNamespacesErrorEnum error, out long[] retLicenseNamespaceIDs, out string[] retLicenseNamespaceNames, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryLicenseNamespacesForProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryLicenseNamespacesForProductLineResponse")]
        bool QueryLicenseNamespacesForProductLine(out WebULMConfig.WebULMHost.WebULMHostQueryLicenseNamespacesForProductLineErrorEnum error, out long[] retLicenseNamespaceIDs, long employeeID, byte[] employeeSecurityToken, long productLineID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryLicenseNamespacesForProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryLicenseNamespacesForProductLineResponse")]
        System.IAsyncResult BeginQueryLicenseNamespacesForProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryLicenseNamespacesForProductLine(out WebULMConfig.WebULMHost.WebULMHostQueryLicenseNamespacesForProductLineErrorEnum error, out long[] retLicenseNamespaceIDs, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AssociateLicenseNamespaceWithProductLine", ReplyAction="http://tempuri.org/WebULMHost/AssociateLicenseNamespaceWithProductLineResponse")]
        bool AssociateLicenseNamespaceWithProductLine(out WebULMConfig.WebULMHost.WebULMHostAssociateLicenseNamespaceWithProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long licenseNamespaceID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AssociateLicenseNamespaceWithProductLine", ReplyAction="http://tempuri.org/WebULMHost/AssociateLicenseNamespaceWithProductLineResponse")]
        System.IAsyncResult BeginAssociateLicenseNamespaceWithProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long licenseNamespaceID, System.AsyncCallback callback, object asyncState);
        
        bool EndAssociateLicenseNamespaceWithProductLine(out WebULMConfig.WebULMHost.WebULMHostAssociateLicenseNamespaceWithProductLineErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddProductUpgrade", ReplyAction="http://tempuri.org/WebULMHost/AddProductUpgradeResponse")]
        bool AddProductUpgrade(out WebULMConfig.WebULMHost.WebULMHostAddProductUpgradeErrorEnum error, out long retProductUpgradeID, long employeeID, byte[] employeeSecurityToken, string productCode, string name, string version, string msiFilename, string customInstallArgs, WebULMConfig.WebULMHost.WebULMHostInstallDirectoryTypeEnum directoryType, string relativeInstallDirectory, long upgradableProductID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddProductUpgrade", ReplyAction="http://tempuri.org/WebULMHost/AddProductUpgradeResponse")]
        System.IAsyncResult BeginAddProductUpgrade(long employeeID, byte[] employeeSecurityToken, string productCode, string name, string version, string msiFilename, string customInstallArgs, WebULMConfig.WebULMHost.WebULMHostInstallDirectoryTypeEnum directoryType, string relativeInstallDirectory, long upgradableProductID, System.AsyncCallback callback, object asyncState);
        
        bool EndAddProductUpgrade(out WebULMConfig.WebULMHost.WebULMHostAddProductUpgradeErrorEnum error, out long retProductUpgradeID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RemoveProductUpgrade", ReplyAction="http://tempuri.org/WebULMHost/RemoveProductUpgradeResponse")]
        bool RemoveProductUpgrade(out WebULMConfig.WebULMHost.WebULMHostRemoveProductUpgradeErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productUpgradeID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RemoveProductUpgrade", ReplyAction="http://tempuri.org/WebULMHost/RemoveProductUpgradeResponse")]
        System.IAsyncResult BeginRemoveProductUpgrade(long employeeID, byte[] employeeSecurityToken, long productUpgradeID, System.AsyncCallback callback, object asyncState);
        
        bool EndRemoveProductUpgrade(out WebULMConfig.WebULMHost.WebULMHostRemoveProductUpgradeErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RemoveUpgradableProduct", ReplyAction="http://tempuri.org/WebULMHost/RemoveUpgradableProductResponse")]
        bool RemoveUpgradableProduct(out WebULMConfig.WebULMHost.WebULMHostRemoveUpgradableProductErrorEnum error, long employeeID, byte[] employeeSecurityToken, long upgradableProductID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RemoveUpgradableProduct", ReplyAction="http://tempuri.org/WebULMHost/RemoveUpgradableProductResponse")]
        System.IAsyncResult BeginRemoveUpgradableProduct(long employeeID, byte[] employeeSecurityToken, long upgradableProductID, System.AsyncCallback callback, object asyncState);
        
        bool EndRemoveUpgradableProduct(out WebULMConfig.WebULMHost.WebULMHostRemoveUpgradableProductErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddUpgradableProduct", ReplyAction="http://tempuri.org/WebULMHost/AddUpgradableProductResponse")]
        bool AddUpgradableProduct(out WebULMConfig.WebULMHost.WebULMHostAddUpgradableProductErrorEnum error, out long retUpgradableProductID, long employeeID, byte[] employeeSecurityToken, string name, string version, string productCode, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, long productID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddUpgradableProduct", ReplyAction="http://tempuri.org/WebULMHost/AddUpgradableProductResponse")]
        System.IAsyncResult BeginAddUpgradableProduct(long employeeID, byte[] employeeSecurityToken, string name, string version, string productCode, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, long productID, System.AsyncCallback callback, object asyncState);
        
        bool EndAddUpgradableProduct(out WebULMConfig.WebULMHost.WebULMHostAddUpgradableProductErrorEnum error, out long retUpgradableProductID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddDownloadFile", ReplyAction="http://tempuri.org/WebULMHost/AddDownloadFileResponse")]
        bool AddDownloadFile(out WebULMConfig.WebULMHost.WebULMHostAddDownloadFileErrorEnum error, out long retDownloadFileID, out System.Guid retDownloadFileGuid, long employeeID, byte[] employeeSecurityToken, string filename, string[] bannerURIs, int bannerDelaySeconds, string description, WebULMConfig.WebULMHost.WebULMHostDownloadFileActionEnum attributes);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddDownloadFile", ReplyAction="http://tempuri.org/WebULMHost/AddDownloadFileResponse")]
        System.IAsyncResult BeginAddDownloadFile(long employeeID, byte[] employeeSecurityToken, string filename, string[] bannerURIs, int bannerDelaySeconds, string description, WebULMConfig.WebULMHost.WebULMHostDownloadFileActionEnum attributes, System.AsyncCallback callback, object asyncState);
        
        bool EndAddDownloadFile(out WebULMConfig.WebULMHost.WebULMHostAddDownloadFileErrorEnum error, out long retDownloadFileID, out System.Guid retDownloadFileGuid, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddProductDownload", ReplyAction="http://tempuri.org/WebULMHost/AddProductDownloadResponse")]
        bool AddProductDownload(out WebULMConfig.WebULMHost.WebULMHostAddProductDownloadErrorEnum error, out long retProductDownloadID, long employeeID, byte[] employeeSecurityToken, long productID, System.Guid downloadFileKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddProductDownload", ReplyAction="http://tempuri.org/WebULMHost/AddProductDownloadResponse")]
        System.IAsyncResult BeginAddProductDownload(long employeeID, byte[] employeeSecurityToken, long productID, System.Guid downloadFileKey, System.AsyncCallback callback, object asyncState);
        
        bool EndAddProductDownload(out WebULMConfig.WebULMHost.WebULMHostAddProductDownloadErrorEnum error, out long retProductDownloadID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddProduct", ReplyAction="http://tempuri.org/WebULMHost/AddProductResponse")]
        bool AddProduct(out WebULMConfig.WebULMHost.WebULMHostAddProductErrorEnum error, out long retProductID, long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, bool allowStandaloneVM, int maxActivations, string licenseXML, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType, WebULMConfig.WebULMHost.WebULMHostProductFlags flags, string msiProductCode, string msiProductVersion);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddProduct", ReplyAction="http://tempuri.org/WebULMHost/AddProductResponse")]
        System.IAsyncResult BeginAddProduct(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, bool allowStandaloneVM, int maxActivations, string licenseXML, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType, WebULMConfig.WebULMHost.WebULMHostProductFlags flags, string msiProductCode, string msiProductVersion, System.AsyncCallback callback, object asyncState);
        
        bool EndAddProduct(out WebULMConfig.WebULMHost.WebULMHostAddProductErrorEnum error, out long retProductID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateProductDownloadInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateProductDownloadInfoResponse")]
        bool UpdateProductDownloadInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductDownloadInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, long downloadID, long downloadFileID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateProductDownloadInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateProductDownloadInfoResponse")]
        System.IAsyncResult BeginUpdateProductDownloadInfo(long employeeID, byte[] employeeSecurityToken, long downloadID, long downloadFileID, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateProductDownloadInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductDownloadInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateUpgradableProductInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateUpgradableProductInfoResponse")]
        bool UpdateUpgradableProductInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateUpgradableProductInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, long upgradableProductID, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateUpgradableProductInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateUpgradableProductInfoResponse")]
        System.IAsyncResult BeginUpdateUpgradableProductInfo(long employeeID, byte[] employeeSecurityToken, long upgradableProductID, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateUpgradableProductInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateUpgradableProductInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateProductInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateProductInfoResponse")]
        bool UpdateProductInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostProductInfo2 productInfo, string newLicenseXML);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateProductInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateProductInfoResponse")]
        System.IAsyncResult BeginUpdateProductInfo(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostProductInfo2 productInfo, string newLicenseXML, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateProductInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateProductInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RemoveProductDownload", ReplyAction="http://tempuri.org/WebULMHost/RemoveProductDownloadResponse")]
        bool RemoveProductDownload(out WebULMConfig.WebULMHost.WebULMHostRemoveProductDownloadErrorEnum error, long employeeID, byte[] employeeSecurityToken, long downloadID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RemoveProductDownload", ReplyAction="http://tempuri.org/WebULMHost/RemoveProductDownloadResponse")]
        System.IAsyncResult BeginRemoveProductDownload(long employeeID, byte[] employeeSecurityToken, long downloadID, System.AsyncCallback callback, object asyncState);
        
        bool EndRemoveProductDownload(out WebULMConfig.WebULMHost.WebULMHostRemoveProductDownloadErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RemoveProduct", ReplyAction="http://tempuri.org/WebULMHost/RemoveProductResponse")]
        bool RemoveProduct(out WebULMConfig.WebULMHost.WebULMHostRemoveProductErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RemoveProduct", ReplyAction="http://tempuri.org/WebULMHost/RemoveProductResponse")]
        System.IAsyncResult BeginRemoveProduct(long employeeID, byte[] employeeSecurityToken, long productID, System.AsyncCallback callback, object asyncState);
        
        bool EndRemoveProduct(out WebULMConfig.WebULMHost.WebULMHostRemoveProductErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductsForProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryProductsForProductLineResponse")]
        bool QueryProductsForProductLine(out WebULMConfig.WebULMHost.WebULMHostQueryProductsForProductLineErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, long employeeID, byte[] employeeSecurityToken, long productLineID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductsForProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryProductsForProductLineResponse")]
        System.IAsyncResult BeginQueryProductsForProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductsForProductLine(out WebULMConfig.WebULMHost.WebULMHostQueryProductsForProductLineErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryDownloadFiles", ReplyAction="http://tempuri.org/WebULMHost/QueryDownloadFilesResponse")]
        bool QueryDownloadFiles(out WebULMConfig.WebULMHost.WebULMHostQueryDownloadFilesErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadFileInfo[] retDownloadFileInfos, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryDownloadFiles", ReplyAction="http://tempuri.org/WebULMHost/QueryDownloadFilesResponse")]
        System.IAsyncResult BeginQueryDownloadFiles(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryDownloadFiles(out WebULMConfig.WebULMHost.WebULMHostQueryDownloadFilesErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadFileInfo[] retDownloadFileInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductDownloadsForProduct", ReplyAction="http://tempuri.org/WebULMHost/QueryProductDownloadsForProductResponse")]
        bool QueryProductDownloadsForProduct(out WebULMConfig.WebULMHost.WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductDownloadInfo retProductDownloadInfos, long userID, byte[] userSecurityToken, long productID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductDownloadsForProduct", ReplyAction="http://tempuri.org/WebULMHost/QueryProductDownloadsForProductResponse")]
        System.IAsyncResult BeginQueryProductDownloadsForProduct(long userID, byte[] userSecurityToken, long productID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductDownloadsForProduct(out WebULMConfig.WebULMHost.WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductDownloadInfo retProductDownloadInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductDownloadsForProduct2", ReplyAction="http://tempuri.org/WebULMHost/QueryProductDownloadsForProduct2Response")]
        bool QueryProductDownloadsForProduct2(out WebULMConfig.WebULMHost.WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductDownloadInfo[] retProductDownloadInfos, long employeeOrUserID, byte[] securityToken, long[] productIDs);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductDownloadsForProduct2", ReplyAction="http://tempuri.org/WebULMHost/QueryProductDownloadsForProduct2Response")]
        System.IAsyncResult BeginQueryProductDownloadsForProduct2(long employeeOrUserID, byte[] securityToken, long[] productIDs, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductDownloadsForProduct2(out WebULMConfig.WebULMHost.WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductDownloadInfo[] retProductDownloadInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryUpgradableProducts", ReplyAction="http://tempuri.org/WebULMHost/QueryUpgradableProductsResponse")]
        bool QueryUpgradableProducts(out WebULMConfig.WebULMHost.WebULMHostQueryUpgradableProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUpgradableProductInfo[] retUpgradableProductInfos);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryUpgradableProducts", ReplyAction="http://tempuri.org/WebULMHost/QueryUpgradableProductsResponse")]
        System.IAsyncResult BeginQueryUpgradableProducts(System.AsyncCallback callback, object asyncState);
        
        bool EndQueryUpgradableProducts(out WebULMConfig.WebULMHost.WebULMHostQueryUpgradableProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUpgradableProductInfo[] retUpgradableProductInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryUpgradableProductsForProduct", ReplyAction="http://tempuri.org/WebULMHost/QueryUpgradableProductsForProductResponse")]
        bool QueryUpgradableProductsForProduct(out WebULMConfig.WebULMHost.WebULMHostQueryUpgradableProductsForProductCodeErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUpgradableProductInfo[] retUpgradableProductInfos, long productID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryUpgradableProductsForProduct", ReplyAction="http://tempuri.org/WebULMHost/QueryUpgradableProductsForProductResponse")]
        System.IAsyncResult BeginQueryUpgradableProductsForProduct(long productID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryUpgradableProductsForProduct(out WebULMConfig.WebULMHost.WebULMHostQueryUpgradableProductsForProductCodeErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUpgradableProductInfo[] retUpgradableProductInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductUpgradesByParentProductCode", ReplyAction="http://tempuri.org/WebULMHost/QueryProductUpgradesByParentProductCodeResponse")]
        bool QueryProductUpgradesByParentProductCode(out WebULMConfig.WebULMHost.WebULMHostQueryProductUpgradesByParentProductCodeErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, string productCode);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductUpgradesByParentProductCode", ReplyAction="http://tempuri.org/WebULMHost/QueryProductUpgradesByParentProductCodeResponse")]
        System.IAsyncResult BeginQueryProductUpgradesByParentProductCode(string productCode, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductUpgradesByParentProductCode(out WebULMConfig.WebULMHost.WebULMHostQueryProductUpgradesByParentProductCodeErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductUpgradesForUpgradableProduct", ReplyAction="http://tempuri.org/WebULMHost/QueryProductUpgradesForUpgradableProductResponse")]
        bool QueryProductUpgradesForUpgradableProduct(out WebULMConfig.WebULMHost.WebULMHostQueryProductUpgradesForUpgradableProductErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, long upgradableProductID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductUpgradesForUpgradableProduct", ReplyAction="http://tempuri.org/WebULMHost/QueryProductUpgradesForUpgradableProductResponse")]
        System.IAsyncResult BeginQueryProductUpgradesForUpgradableProduct(long upgradableProductID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductUpgradesForUpgradableProduct(out WebULMConfig.WebULMHost.WebULMHostQueryProductUpgradesForUpgradableProductErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductUpgrades", ReplyAction="http://tempuri.org/WebULMHost/QueryProductUpgradesResponse")]
        bool QueryProductUpgrades(out WebULMConfig.WebULMHost.WebULMHostQueryProductUpgradesErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductUpgradeInfo[] retProductUpgradeInfos);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductUpgrades", ReplyAction="http://tempuri.org/WebULMHost/QueryProductUpgradesResponse")]
        System.IAsyncResult BeginQueryProductUpgrades(System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductUpgrades(out WebULMConfig.WebULMHost.WebULMHostQueryProductUpgradesErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryApprovableProducts", ReplyAction="http://tempuri.org/WebULMHost/QueryApprovableProductsResponse")]
        bool QueryApprovableProducts(out WebULMConfig.WebULMHost.WebULMHostQueryApprovableProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryApprovableProducts", ReplyAction="http://tempuri.org/WebULMHost/QueryApprovableProductsResponse")]
        System.IAsyncResult BeginQueryApprovableProducts(long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryApprovableProducts(out WebULMConfig.WebULMHost.WebULMHostQueryApprovableProductsErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostProductInfo2[] retProductInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddLicenseTemplate", ReplyAction="http://tempuri.org/WebULMHost/AddLicenseTemplateResponse")]
        bool AddLicenseTemplate(out WebULMConfig.WebULMHost.WebULMHostAddLicenseTemplateErrorEnum error, out long retLicenseTemplateID, long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, string licenseXML);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddLicenseTemplate", ReplyAction="http://tempuri.org/WebULMHost/AddLicenseTemplateResponse")]
        System.IAsyncResult BeginAddLicenseTemplate(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, string licenseXML, System.AsyncCallback callback, object asyncState);
        
        bool EndAddLicenseTemplate(out WebULMConfig.WebULMHost.WebULMHostAddLicenseTemplateErrorEnum error, out long retLicenseTemplateID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RemoveLicenseTemplate", ReplyAction="http://tempuri.org/WebULMHost/RemoveLicenseTemplateResponse")]
        bool RemoveLicenseTemplate(out WebULMConfig.WebULMHost.WebULMHostRemoveLicenseTemplateErrorEnum error, long employeeID, byte[] employeeSecurityToken, long licenseTemplateID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RemoveLicenseTemplate", ReplyAction="http://tempuri.org/WebULMHost/RemoveLicenseTemplateResponse")]
        System.IAsyncResult BeginRemoveLicenseTemplate(long employeeID, byte[] employeeSecurityToken, long licenseTemplateID, System.AsyncCallback callback, object asyncState);
        
        bool EndRemoveLicenseTemplate(out WebULMConfig.WebULMHost.WebULMHostRemoveLicenseTemplateErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryLicenseTemplatesForProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryLicenseTemplatesForProductLineResponse")]
        bool QueryLicenseTemplatesForProductLine(out WebULMConfig.WebULMHost.WebULMHostQueryLicenseTemplatesForProductLineErrorEnum error, out long[] retLicenseTemplateIDs, out string[] retLicenseTemplateNames, out string[] retLicenseTemplateDescriptions, out string[] retLicenseTemplateLicenseXMLs, long employeeID, byte[] employeeSecurityToken, long productLineID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryLicenseTemplatesForProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryLicenseTemplatesForProductLineResponse")]
        System.IAsyncResult BeginQueryLicenseTemplatesForProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryLicenseTemplatesForProductLine(out WebULMConfig.WebULMHost.WebULMHostQueryLicenseTemplatesForProductLineErrorEnum error, out long[] retLicenseTemplateIDs, out string[] retLicenseTemplateNames, out string[] retLicenseTemplateDescriptions, out string[] retLicenseTemplateLicenseXMLs, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddEmployeeCanGenerateProductLine", ReplyAction="http://tempuri.org/WebULMHost/AddEmployeeCanGenerateProductLineResponse")]
        bool AddEmployeeCanGenerateProductLine(out WebULMConfig.WebULMHost.WebULMHostAddEmployeeCanGenerateProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddEmployeeCanGenerateProductLine", ReplyAction="http://tempuri.org/WebULMHost/AddEmployeeCanGenerateProductLineResponse")]
        System.IAsyncResult BeginAddEmployeeCanGenerateProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID, System.AsyncCallback callback, object asyncState);
        
        bool EndAddEmployeeCanGenerateProductLine(out WebULMConfig.WebULMHost.WebULMHostAddEmployeeCanGenerateProductLineErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RemoveEmployeeCanGenerateProductLine", ReplyAction="http://tempuri.org/WebULMHost/RemoveEmployeeCanGenerateProductLineResponse")]
        bool RemoveEmployeeCanGenerateProductLine(out WebULMConfig.WebULMHost.WebULMHostRemoveEmployeeCanGenerateProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RemoveEmployeeCanGenerateProductLine", ReplyAction="http://tempuri.org/WebULMHost/RemoveEmployeeCanGenerateProductLineResponse")]
        System.IAsyncResult BeginRemoveEmployeeCanGenerateProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID, System.AsyncCallback callback, object asyncState);
        
        bool EndRemoveEmployeeCanGenerateProductLine(out WebULMConfig.WebULMHost.WebULMHostRemoveEmployeeCanGenerateProductLineErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryEmployeesCanGenerateProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeesCanGenerateProductLineResponse")]
        bool QueryEmployeesCanGenerateProductLine(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retEmployeeIDs, long employeeID, byte[] employeeSecurityToken, long productLineID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryEmployeesCanGenerateProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeesCanGenerateProductLineResponse")]
        System.IAsyncResult BeginQueryEmployeesCanGenerateProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryEmployeesCanGenerateProductLine(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retEmployeeIDs, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeGeneratedByEmployee", ReplyAction="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeGeneratedByEmployeeResponse")]
        bool QueryProductLinesThatCanBeGeneratedByEmployee(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retProductLineIDs, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeGeneratedByEmployee", ReplyAction="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeGeneratedByEmployeeResponse")]
        System.IAsyncResult BeginQueryProductLinesThatCanBeGeneratedByEmployee(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductLinesThatCanBeGeneratedByEmployee(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retProductLineIDs, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddEmployeeCanApproveProductLine", ReplyAction="http://tempuri.org/WebULMHost/AddEmployeeCanApproveProductLineResponse")]
        bool AddEmployeeCanApproveProductLine(out WebULMConfig.WebULMHost.WebULMHostAddEmployeeCanApproveProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddEmployeeCanApproveProductLine", ReplyAction="http://tempuri.org/WebULMHost/AddEmployeeCanApproveProductLineResponse")]
        System.IAsyncResult BeginAddEmployeeCanApproveProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long newEmployeeID, System.AsyncCallback callback, object asyncState);
        
        bool EndAddEmployeeCanApproveProductLine(out WebULMConfig.WebULMHost.WebULMHostAddEmployeeCanApproveProductLineErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RemoveEmployeeCanApproveProductLine", ReplyAction="http://tempuri.org/WebULMHost/RemoveEmployeeCanApproveProductLineResponse")]
        bool RemoveEmployeeCanApproveProductLine(out WebULMConfig.WebULMHost.WebULMHostRemoveEmployeeCanApproveProductLineErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RemoveEmployeeCanApproveProductLine", ReplyAction="http://tempuri.org/WebULMHost/RemoveEmployeeCanApproveProductLineResponse")]
        System.IAsyncResult BeginRemoveEmployeeCanApproveProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, long oldEmployeeID, System.AsyncCallback callback, object asyncState);
        
        bool EndRemoveEmployeeCanApproveProductLine(out WebULMConfig.WebULMHost.WebULMHostRemoveEmployeeCanApproveProductLineErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryEmployeesCanApproveProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeesCanApproveProductLineResponse")]
        bool QueryEmployeesCanApproveProductLine(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retEmployeeIDs, long employeeID, byte[] employeeSecurityToken, long productLineID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryEmployeesCanApproveProductLine", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeesCanApproveProductLineResponse")]
        System.IAsyncResult BeginQueryEmployeesCanApproveProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryEmployeesCanApproveProductLine(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retEmployeeIDs, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeApprovedByEmployee", ReplyAction="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeApprovedByEmployeeResponse")]
        bool QueryProductLinesThatCanBeApprovedByEmployee(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retProductLineIDs, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeApprovedByEmployee", ReplyAction="http://tempuri.org/WebULMHost/QueryProductLinesThatCanBeApprovedByEmployeeResponse")]
        System.IAsyncResult BeginQueryProductLinesThatCanBeApprovedByEmployee(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryProductLinesThatCanBeApprovedByEmployee(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] retProductLineIDs, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/SendOrderConfirmation", ReplyAction="http://tempuri.org/WebULMHost/SendOrderConfirmationResponse")]
        bool SendOrderConfirmation(out WebULMConfig.WebULMHost.WebULMHostSendOrderConfirmationErrorEnum error, long employeeOrUserID, byte[] securityToken, string orderKey, string overrideEmail);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/SendOrderConfirmation", ReplyAction="http://tempuri.org/WebULMHost/SendOrderConfirmationResponse")]
        System.IAsyncResult BeginSendOrderConfirmation(long employeeOrUserID, byte[] securityToken, string orderKey, string overrideEmail, System.AsyncCallback callback, object asyncState);
        
        bool EndSendOrderConfirmation(out WebULMConfig.WebULMHost.WebULMHostSendOrderConfirmationErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequestResponse")]
        bool ApprovePendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostApprovePendingLicenseRequestErrorEnum error, out long retOrderID, out string retClientKey, long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequestResponse")]
        System.IAsyncResult BeginApprovePendingLicenseRequest(long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, System.AsyncCallback callback, object asyncState);
        
        bool EndApprovePendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostApprovePendingLicenseRequestErrorEnum error, out long retOrderID, out string retClientKey, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequestForCustomer", ReplyAction="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequestForCustomerResponse")]
        bool ApprovePendingLicenseRequestForCustomer(out WebULMConfig.WebULMHost.WebULMHostApprovePendingLicenseRequestErrorEnum error, out long retOrderID, out string retClientKey, long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, long customerID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequestForCustomer", ReplyAction="http://tempuri.org/WebULMHost/ApprovePendingLicenseRequestForCustomerResponse")]
        System.IAsyncResult BeginApprovePendingLicenseRequestForCustomer(long employeeID, byte[] employeeSecurityToken, long pendingLicenseRequestID, long customerID, System.AsyncCallback callback, object asyncState);
        
        bool EndApprovePendingLicenseRequestForCustomer(out WebULMConfig.WebULMHost.WebULMHostApprovePendingLicenseRequestErrorEnum error, out long retOrderID, out string retClientKey, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DownloadOutbox", ReplyAction="http://tempuri.org/WebULMHost/DownloadOutboxResponse")]
        bool DownloadOutbox(out WebULMConfig.WebULMHost.WebULMHostDownloadOutboxResultEnum error, out string emlName, out byte[] emlBytes, out string[] bccAddresses, string lastSentEmlName);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DownloadOutbox", ReplyAction="http://tempuri.org/WebULMHost/DownloadOutboxResponse")]
        System.IAsyncResult BeginDownloadOutbox(string lastSentEmlName, System.AsyncCallback callback, object asyncState);
        
        bool EndDownloadOutbox(out WebULMConfig.WebULMHost.WebULMHostDownloadOutboxResultEnum error, out string emlName, out byte[] emlBytes, out string[] bccAddresses, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddEmployee", ReplyAction="http://tempuri.org/WebULMHost/AddEmployeeResponse")]
        bool AddEmployee(out WebULMConfig.WebULMHost.WebULMHostAddEmployeeErrorEnum error, out long retEmployeeID, long employeeID, byte[] employeeSecurityToken, string eid, string firstName, string lastName, string emailAddress, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, bool canAddProductLine, bool canAddOrder, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales, bool isManagement);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddEmployee", ReplyAction="http://tempuri.org/WebULMHost/AddEmployeeResponse")]
        System.IAsyncResult BeginAddEmployee(long employeeID, byte[] employeeSecurityToken, string eid, string firstName, string lastName, string emailAddress, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, bool canAddProductLine, bool canAddOrder, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales, bool isManagement, System.AsyncCallback callback, object asyncState);
        
        bool EndAddEmployee(out WebULMConfig.WebULMHost.WebULMHostAddEmployeeErrorEnum error, out long retEmployeeID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateEmployeeInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateEmployeeInfoResponse")]
        bool UpdateEmployeeInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateEmployeeInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, long employeeIDToUpdate, string firstName, string lastName, string email, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, bool canAddOrder, bool canAddProductLine, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales, bool isManagement, bool disabled);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateEmployeeInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateEmployeeInfoResponse")]
        System.IAsyncResult BeginUpdateEmployeeInfo(long employeeID, byte[] employeeSecurityToken, long employeeIDToUpdate, string firstName, string lastName, string email, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, bool canAddOrder, bool canAddProductLine, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales, bool isManagement, bool disabled, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateEmployeeInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateEmployeeInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/LoginPartnerUser", ReplyAction="http://tempuri.org/WebULMHost/LoginPartnerUserResponse")]
        bool LoginPartnerUser(out WebULMConfig.WebULMHost.WebULMHostLoginPartnerUserErrorEnum error, out long retUserID, out long retCustomerID, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, string companyName, string emailAddress, string password);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/LoginPartnerUser", ReplyAction="http://tempuri.org/WebULMHost/LoginPartnerUserResponse")]
        System.IAsyncResult BeginLoginPartnerUser(string companyName, string emailAddress, string password, System.AsyncCallback callback, object asyncState);
        
        bool EndLoginPartnerUser(out WebULMConfig.WebULMHost.WebULMHostLoginPartnerUserErrorEnum error, out long retUserID, out long retCustomerID, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/LoginUser", ReplyAction="http://tempuri.org/WebULMHost/LoginUserResponse")]
        bool LoginUser(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, out long retUserID, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, string emailAddress, string password);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/LoginUser", ReplyAction="http://tempuri.org/WebULMHost/LoginUserResponse")]
        System.IAsyncResult BeginLoginUser(string emailAddress, string password, System.AsyncCallback callback, object asyncState);
        
        bool EndLoginUser(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, out long retUserID, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/LoginUser2", ReplyAction="http://tempuri.org/WebULMHost/LoginUser2Response")]
        bool LoginUser2(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, string emailAddress, string password);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/LoginUser2", ReplyAction="http://tempuri.org/WebULMHost/LoginUser2Response")]
        System.IAsyncResult BeginLoginUser2(string emailAddress, string password, System.AsyncCallback callback, object asyncState);
        
        bool EndLoginUser2(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ConfirmLogin", ReplyAction="http://tempuri.org/WebULMHost/ConfirmLoginResponse")]
        bool ConfirmLogin(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, long userID, byte[] userSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ConfirmLogin", ReplyAction="http://tempuri.org/WebULMHost/ConfirmLoginResponse")]
        System.IAsyncResult BeginConfirmLogin(long userID, byte[] userSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndConfirmLogin(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/LogoutUser", ReplyAction="http://tempuri.org/WebULMHost/LogoutUserResponse")]
        bool LogoutUser(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, long userID, byte[] userSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/LogoutUser", ReplyAction="http://tempuri.org/WebULMHost/LogoutUserResponse")]
        System.IAsyncResult BeginLogoutUser(long userID, byte[] userSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndLogoutUser(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ResetUserPassword", ReplyAction="http://tempuri.org/WebULMHost/ResetUserPasswordResponse")]
        bool ResetUserPassword(out WebULMConfig.WebULMHost.WebULMHostResetUserPasswordErrorEnum error, string emailAddress);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ResetUserPassword", ReplyAction="http://tempuri.org/WebULMHost/ResetUserPasswordResponse")]
        System.IAsyncResult BeginResetUserPassword(string emailAddress, System.AsyncCallback callback, object asyncState);
        
        bool EndResetUserPassword(out WebULMConfig.WebULMHost.WebULMHostResetUserPasswordErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ChangeUserPassword", ReplyAction="http://tempuri.org/WebULMHost/ChangeUserPasswordResponse")]
        bool ChangeUserPassword(out WebULMConfig.WebULMHost.WebULMHostChangeUserPasswordErrorEnum error, long userID, byte[] userSecurityToken, string oldPassword, string newPassword);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ChangeUserPassword", ReplyAction="http://tempuri.org/WebULMHost/ChangeUserPasswordResponse")]
        System.IAsyncResult BeginChangeUserPassword(long userID, byte[] userSecurityToken, string oldPassword, string newPassword, System.AsyncCallback callback, object asyncState);
        
        bool EndChangeUserPassword(out WebULMConfig.WebULMHost.WebULMHostChangeUserPasswordErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/LockOutUser", ReplyAction="http://tempuri.org/WebULMHost/LockOutUserResponse")]
        bool LockOutUser(out WebULMConfig.WebULMHost.WebULMHostLockOutUserErrorEnum error, string emailAddress);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/LockOutUser", ReplyAction="http://tempuri.org/WebULMHost/LockOutUserResponse")]
        System.IAsyncResult BeginLockOutUser(string emailAddress, System.AsyncCallback callback, object asyncState);
        
        bool EndLockOutUser(out WebULMConfig.WebULMHost.WebULMHostLockOutUserErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/LoginEmployee", ReplyAction="http://tempuri.org/WebULMHost/LoginEmployeeResponse")]
        bool LoginEmployee(out WebULMConfig.WebULMHost.WebULMHostLoginEmployeeErrorEnum error, out long retEmployeeID, out byte[] retEmployeeSecurityToken, out bool retPasswordMustBeChanged, string eid, string password);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/LoginEmployee", ReplyAction="http://tempuri.org/WebULMHost/LoginEmployeeResponse")]
        System.IAsyncResult BeginLoginEmployee(string eid, string password, System.AsyncCallback callback, object asyncState);
        
        bool EndLoginEmployee(out WebULMConfig.WebULMHost.WebULMHostLoginEmployeeErrorEnum error, out long retEmployeeID, out byte[] retEmployeeSecurityToken, out bool retPasswordMustBeChanged, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ElevateEmployee", ReplyAction="http://tempuri.org/WebULMHost/ElevateEmployeeResponse")]
        bool ElevateEmployee(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out System.DateTime retElevationTimeout, long employeeID, byte[] employeeSecurityToken, string authCode);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ElevateEmployee", ReplyAction="http://tempuri.org/WebULMHost/ElevateEmployeeResponse")]
        System.IAsyncResult BeginElevateEmployee(long employeeID, byte[] employeeSecurityToken, string authCode, System.AsyncCallback callback, object asyncState);
        
        bool EndElevateEmployee(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out System.DateTime retElevationTimeout, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/EmployeeHasAuthConfigured", ReplyAction="http://tempuri.org/WebULMHost/EmployeeHasAuthConfiguredResponse")]
        bool EmployeeHasAuthConfigured(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/EmployeeHasAuthConfigured", ReplyAction="http://tempuri.org/WebULMHost/EmployeeHasAuthConfiguredResponse")]
        System.IAsyncResult BeginEmployeeHasAuthConfigured(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndEmployeeHasAuthConfigured(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/CreateNewAuth", ReplyAction="http://tempuri.org/WebULMHost/CreateNewAuthResponse")]
        bool CreateNewAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out byte[] retPngBitmapBytes, out string retDisplayAuthSeed, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/CreateNewAuth", ReplyAction="http://tempuri.org/WebULMHost/CreateNewAuthResponse")]
        System.IAsyncResult BeginCreateNewAuth(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndCreateNewAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out byte[] retPngBitmapBytes, out string retDisplayAuthSeed, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/CreateSingleUseAuth", ReplyAction="http://tempuri.org/WebULMHost/CreateSingleUseAuthResponse")]
        bool CreateSingleUseAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, WebULMConfig.WebULMHost.WebULMHostTemporayAuthTypeEnum requestedType, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/CreateSingleUseAuth", ReplyAction="http://tempuri.org/WebULMHost/CreateSingleUseAuthResponse")]
        System.IAsyncResult BeginCreateSingleUseAuth(WebULMConfig.WebULMHost.WebULMHostTemporayAuthTypeEnum requestedType, long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndCreateSingleUseAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/InvalidateExistingAuth", ReplyAction="http://tempuri.org/WebULMHost/InvalidateExistingAuthResponse")]
        bool InvalidateExistingAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/InvalidateExistingAuth", ReplyAction="http://tempuri.org/WebULMHost/InvalidateExistingAuthResponse")]
        System.IAsyncResult BeginInvalidateExistingAuth(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndInvalidateExistingAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ResetEmployeePassword", ReplyAction="http://tempuri.org/WebULMHost/ResetEmployeePasswordResponse")]
        bool ResetEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostResetEmployeePasswordErrorEnum error, string eid);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ResetEmployeePassword", ReplyAction="http://tempuri.org/WebULMHost/ResetEmployeePasswordResponse")]
        System.IAsyncResult BeginResetEmployeePassword(string eid, System.AsyncCallback callback, object asyncState);
        
        bool EndResetEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostResetEmployeePasswordErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ChangeEmployeePassword", ReplyAction="http://tempuri.org/WebULMHost/ChangeEmployeePasswordResponse")]
        bool ChangeEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostChangeEmployeePasswordErrorEnum error, long employeeID, byte[] employeeSecurityToken, string oldPassword, string newPassword);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ChangeEmployeePassword", ReplyAction="http://tempuri.org/WebULMHost/ChangeEmployeePasswordResponse")]
        System.IAsyncResult BeginChangeEmployeePassword(long employeeID, byte[] employeeSecurityToken, string oldPassword, string newPassword, System.AsyncCallback callback, object asyncState);
        
        bool EndChangeEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostChangeEmployeePasswordErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/LockOutEmployee", ReplyAction="http://tempuri.org/WebULMHost/LockOutEmployeeResponse")]
        bool LockOutEmployee(out WebULMConfig.WebULMHost.WebULMHostLockOutEmployeeErrorEnum error, string eid);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/LockOutEmployee", ReplyAction="http://tempuri.org/WebULMHost/LockOutEmployeeResponse")]
        System.IAsyncResult BeginLockOutEmployee(string eid, System.AsyncCallback callback, object asyncState);
        
        bool EndLockOutEmployee(out WebULMConfig.WebULMHost.WebULMHostLockOutEmployeeErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryEmployeeInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeeInfoResponse")]
        bool QueryEmployeeInfo(out WebULMConfig.WebULMHost.WebULMHostQueryEmployeeInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo retEmployeeInfo, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryEmployeeInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeeInfoResponse")]
        System.IAsyncResult BeginQueryEmployeeInfo(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryEmployeeInfo(out WebULMConfig.WebULMHost.WebULMHostQueryEmployeeInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo retEmployeeInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryEmployeesInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeesInfoResponse")]
        bool QueryEmployeesInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo[] retEmployeeInfos, long employeeID, byte[] employeeSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryEmployeesInfo", ReplyAction="http://tempuri.org/WebULMHost/QueryEmployeesInfoResponse")]
        System.IAsyncResult BeginQueryEmployeesInfo(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryEmployeesInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo[] retEmployeeInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ModifyEmployeePermissions", ReplyAction="http://tempuri.org/WebULMHost/ModifyEmployeePermissionsResponse")]
        bool ModifyEmployeePermissions(out WebULMConfig.WebULMHost.WebULMHostModifyEmployeePermissionsErrorEnum error, long employeeID, byte[] employeeSecurityToken, bool canAddOrder, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ModifyEmployeePermissions", ReplyAction="http://tempuri.org/WebULMHost/ModifyEmployeePermissionsResponse")]
        System.IAsyncResult BeginModifyEmployeePermissions(long employeeID, byte[] employeeSecurityToken, bool canAddOrder, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales, System.AsyncCallback callback, object asyncState);
        
        bool EndModifyEmployeePermissions(out WebULMConfig.WebULMHost.WebULMHostModifyEmployeePermissionsErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddUser", ReplyAction="http://tempuri.org/WebULMHost/AddUserResponse")]
        bool AddUser(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string clientKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddUser", ReplyAction="http://tempuri.org/WebULMHost/AddUserResponse")]
        System.IAsyncResult BeginAddUser(string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndAddUser(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddUserWithHumanInteractionProof", ReplyAction="http://tempuri.org/WebULMHost/AddUserWithHumanInteractionProofResponse")]
        bool AddUserWithHumanInteractionProof(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string cacheKey, string userToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddUserWithHumanInteractionProof", ReplyAction="http://tempuri.org/WebULMHost/AddUserWithHumanInteractionProofResponse")]
        System.IAsyncResult BeginAddUserWithHumanInteractionProof(string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string cacheKey, string userToken, System.AsyncCallback callback, object asyncState);
        
        bool EndAddUserWithHumanInteractionProof(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateUserInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateUserInfoResponse")]
        bool UpdateUserInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateUserInfoErrorEnum error, long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostUserInfo userInfo);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateUserInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateUserInfoResponse")]
        System.IAsyncResult BeginUpdateUserInfo(long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostUserInfo userInfo, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateUserInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateUserInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateUserInfoOnBehalf", ReplyAction="http://tempuri.org/WebULMHost/UpdateUserInfoOnBehalfResponse")]
        bool UpdateUserInfoOnBehalf(out WebULMConfig.WebULMHost.WebULMHostUpdateUserInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostUserInfo userInfo);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateUserInfoOnBehalf", ReplyAction="http://tempuri.org/WebULMHost/UpdateUserInfoOnBehalfResponse")]
        System.IAsyncResult BeginUpdateUserInfoOnBehalf(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostUserInfo userInfo, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateUserInfoOnBehalf(out WebULMConfig.WebULMHost.WebULMHostUpdateUserInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddCustomer", ReplyAction="http://tempuri.org/WebULMHost/AddCustomerResponse")]
        bool AddCustomer(out WebULMConfig.WebULMHost.WebULMHostAddCustomerErrorEnum error, out long retCustomerID, long employeeID, byte[] employeeSecurityToken, string emailAddress, string companyName, string description, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string siebelNum, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostCustomerTypeEnum type);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddCustomer", ReplyAction="http://tempuri.org/WebULMHost/AddCustomerResponse")]
        System.IAsyncResult BeginAddCustomer(long employeeID, byte[] employeeSecurityToken, string emailAddress, string companyName, string description, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string siebelNum, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostCustomerTypeEnum type, System.AsyncCallback callback, object asyncState);
        
        bool EndAddCustomer(out WebULMConfig.WebULMHost.WebULMHostAddCustomerErrorEnum error, out long retCustomerID, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdateCustomerInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateCustomerInfoResponse")]
        bool UpdateCustomerInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateCustomerInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostCustomerInfo customerInfo);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdateCustomerInfo", ReplyAction="http://tempuri.org/WebULMHost/UpdateCustomerInfoResponse")]
        System.IAsyncResult BeginUpdateCustomerInfo(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostCustomerInfo customerInfo, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdateCustomerInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateCustomerInfoErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddOrder", ReplyAction="http://tempuri.org/WebULMHost/AddOrderResponse")]
        bool AddOrder(out WebULMConfig.WebULMHost.WebULMHostAddOrderErrorEnum error, out long retOrderID, out string retClientKey, long employeeID, byte[] employeeSecurityToken, long customerID, string description, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, int numActivations, System.DateTime expirationDate, short daysToExpiry, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType, int availableDownloadCount, bool isRestricted, bool isActivating);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddOrder", ReplyAction="http://tempuri.org/WebULMHost/AddOrderResponse")]
        System.IAsyncResult BeginAddOrder(long employeeID, byte[] employeeSecurityToken, long customerID, string description, long[] productIDs, long[] licenseTemplateIDs, string[] licenseXMLs, int numActivations, System.DateTime expirationDate, short daysToExpiry, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType, int availableDownloadCount, bool isRestricted, bool isActivating, System.AsyncCallback callback, object asyncState);
        
        bool EndAddOrder(out WebULMConfig.WebULMHost.WebULMHostAddOrderErrorEnum error, out long retOrderID, out string retClientKey, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RenewOrder", ReplyAction="http://tempuri.org/WebULMHost/RenewOrderResponse")]
        bool RenewOrder(out WebULMConfig.WebULMHost.WebULMHostRenewOrderErrorEnum error, long userID, byte[] userSecurityToken, string clientKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RenewOrder", ReplyAction="http://tempuri.org/WebULMHost/RenewOrderResponse")]
        System.IAsyncResult BeginRenewOrder(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRenewOrder(out WebULMConfig.WebULMHost.WebULMHostRenewOrderErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RenewOrderEx", ReplyAction="http://tempuri.org/WebULMHost/RenewOrderExResponse")]
        bool RenewOrderEx(out WebULMConfig.WebULMHost.WebULMHostRenewOrderErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2 retBaseOrder, long userID, byte[] userSecurityToken, string clientKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RenewOrderEx", ReplyAction="http://tempuri.org/WebULMHost/RenewOrderExResponse")]
        System.IAsyncResult BeginRenewOrderEx(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRenewOrderEx(out WebULMConfig.WebULMHost.WebULMHostRenewOrderErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2 retBaseOrder, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryCustomerOrders", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerOrdersResponse")]
        bool QueryCustomerOrders(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] orderIDs, long employeeID, byte[] employeeSecurityToken, long customerID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryCustomerOrders", ReplyAction="http://tempuri.org/WebULMHost/QueryCustomerOrdersResponse")]
        System.IAsyncResult BeginQueryCustomerOrders(long employeeID, byte[] employeeSecurityToken, long customerID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryCustomerOrders(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out long[] orderIDs, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryUserPersonalOrders", ReplyAction="http://tempuri.org/WebULMHost/QueryUserPersonalOrdersResponse")]
        bool QueryUserPersonalOrders(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2[] retOrderInfos, long userID, byte[] userSecurityToken, long optionalProductID);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryUserPersonalOrders", ReplyAction="http://tempuri.org/WebULMHost/QueryUserPersonalOrdersResponse")]
        System.IAsyncResult BeginQueryUserPersonalOrders(long userID, byte[] userSecurityToken, long optionalProductID, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryUserPersonalOrders(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2[] retOrderInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryUserPendingProductRequests", ReplyAction="http://tempuri.org/WebULMHost/QueryUserPendingProductRequestsResponse")]
        bool QueryUserPendingProductRequests(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostPendingLicenseRequestInfo[] retPendingLicenseRequestInfos, long userID, byte[] userSecurityToken);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryUserPendingProductRequests", ReplyAction="http://tempuri.org/WebULMHost/QueryUserPendingProductRequestsResponse")]
        System.IAsyncResult BeginQueryUserPendingProductRequests(long userID, byte[] userSecurityToken, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryUserPendingProductRequests(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostPendingLicenseRequestInfo[] retPendingLicenseRequestInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/AddPendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/AddPendingLicenseRequestResponse")]
        bool AddPendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostAddPendingLicenseRequestErrorEnum error, long userID, byte[] userSecurityToken, long productID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType, string companyNameFromUser);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/AddPendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/AddPendingLicenseRequestResponse")]
        System.IAsyncResult BeginAddPendingLicenseRequest(long userID, byte[] userSecurityToken, long productID, WebULMConfig.WebULMHost.WebULMHostOrderTypeEnum2 orderType, string companyNameFromUser, System.AsyncCallback callback, object asyncState);
        
        bool EndAddPendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostAddPendingLicenseRequestErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/UpdatePendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/UpdatePendingLicenseRequestResponse")]
        bool UpdatePendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostUpdatePendingLicenseRequestErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostPendingLicenseRequestInfo pendingLicenseRequestInfo);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/UpdatePendingLicenseRequest", ReplyAction="http://tempuri.org/WebULMHost/UpdatePendingLicenseRequestResponse")]
        System.IAsyncResult BeginUpdatePendingLicenseRequest(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostPendingLicenseRequestInfo pendingLicenseRequestInfo, System.AsyncCallback callback, object asyncState);
        
        bool EndUpdatePendingLicenseRequest(out WebULMConfig.WebULMHost.WebULMHostUpdatePendingLicenseRequestErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryOrders", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersResponse")]
        bool QueryOrders(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2[] retBaseOrders, long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryOrders", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersResponse")]
        System.IAsyncResult BeginQueryOrders(long employeeID, byte[] employeeSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryOrders(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2[] retBaseOrders, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryOrdersFullDetails", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersFullDetailsResponse")]
        bool QueryOrdersFullDetails(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2[] retOrders, long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryOrdersFullDetails", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersFullDetailsResponse")]
        System.IAsyncResult BeginQueryOrdersFullDetails(long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryOrdersFullDetails(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostOrderInfo2[] retOrders, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryOrdersForUser", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersForUserResponse")]
        bool QueryOrdersForUser(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2[] retBaseOrders, long userID, byte[] userSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryOrdersForUser", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersForUserResponse")]
        System.IAsyncResult BeginQueryOrdersForUser(long userID, byte[] userSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryOrdersForUser(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2[] retBaseOrders, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/QueryOrdersUser", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersUserResponse")]
        bool QueryOrdersUser(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2[] retBaseOrders, long userID, byte[] userSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/QueryOrdersUser", ReplyAction="http://tempuri.org/WebULMHost/QueryOrdersUserResponse")]
        System.IAsyncResult BeginQueryOrdersUser(long userID, byte[] userSecurityToken, WebULMConfig.WebULMHost.WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMConfig.WebULMHost.WebULMHostQueryLicenseFilterEnum filter, WebULMConfig.WebULMHost.WebULMHostPoleEnum pole, WebULMConfig.WebULMHost.WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryOrdersUser(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostBaseOrderInfo2[] retBaseOrders, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RegisterUsersForOrderKey", ReplyAction="http://tempuri.org/WebULMHost/RegisterUsersForOrderKeyResponse")]
        bool RegisterUsersForOrderKey(out WebULMConfig.WebULMHost.WebULMHostRegisterUsersForOrderKeyErrorEnum error, long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RegisterUsersForOrderKey", ReplyAction="http://tempuri.org/WebULMHost/RegisterUsersForOrderKeyResponse")]
        System.IAsyncResult BeginRegisterUsersForOrderKey(long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRegisterUsersForOrderKey(out WebULMConfig.WebULMHost.WebULMHostRegisterUsersForOrderKeyErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RegisterUserForClientKey", ReplyAction="http://tempuri.org/WebULMHost/RegisterUserForClientKeyResponse")]
        bool RegisterUserForClientKey(out WebULMConfig.WebULMHost.WebULMHostRegisterUserForClientKeyErrorEnum error, long userID, byte[] userSecurityToken, string clientKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RegisterUserForClientKey", ReplyAction="http://tempuri.org/WebULMHost/RegisterUserForClientKeyResponse")]
        System.IAsyncResult BeginRegisterUserForClientKey(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRegisterUserForClientKey(out WebULMConfig.WebULMHost.WebULMHostRegisterUserForClientKeyErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/RegisterUserForClientKeyOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/RegisterUserForClientKeyOnBehalfOfCustomerResponse")]
        bool RegisterUserForClientKeyOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostRegisterUserForClientKeyErrorEnum error, long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/RegisterUserForClientKeyOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/RegisterUserForClientKeyOnBehalfOfCustomerResponse")]
        System.IAsyncResult BeginRegisterUserForClientKeyOnBehalfOfCustomer(long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRegisterUserForClientKeyOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostRegisterUserForClientKeyErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ActivateLicense", ReplyAction="http://tempuri.org/WebULMHost/ActivateLicenseResponse")]
        bool ActivateLicense(out WebULMConfig.WebULMHost.WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ActivateLicense", ReplyAction="http://tempuri.org/WebULMHost/ActivateLicenseResponse")]
        System.IAsyncResult BeginActivateLicense(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState);
        
        bool EndActivateLicense(out WebULMConfig.WebULMHost.WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ActivateLicense2", ReplyAction="http://tempuri.org/WebULMHost/ActivateLicense2Response")]
        bool ActivateLicense2(out WebULMConfig.WebULMHost.WebULMHostActivateLicenseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ActivateLicense2", ReplyAction="http://tempuri.org/WebULMHost/ActivateLicense2Response")]
        System.IAsyncResult BeginActivateLicense2(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState);
        
        bool EndActivateLicense2(out WebULMConfig.WebULMHost.WebULMHostActivateLicenseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/ActivateLicenseOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/ActivateLicenseOnBehalfOfCustomerResponse")]
        bool ActivateLicenseOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/ActivateLicenseOnBehalfOfCustomer", ReplyAction="http://tempuri.org/WebULMHost/ActivateLicenseOnBehalfOfCustomerResponse")]
        System.IAsyncResult BeginActivateLicenseOnBehalfOfCustomer(string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState);
        
        bool EndActivateLicenseOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DeactivateLicense", ReplyAction="http://tempuri.org/WebULMHost/DeactivateLicenseResponse")]
        bool DeactivateLicense(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out long retDeActivatedLicenseID, out string retFirstActiveLicenseFileOriginalName, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DeactivateLicense", ReplyAction="http://tempuri.org/WebULMHost/DeactivateLicenseResponse")]
        System.IAsyncResult BeginDeactivateLicense(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, System.AsyncCallback callback, object asyncState);
        
        bool EndDeactivateLicense(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out long retDeActivatedLicenseID, out string retFirstActiveLicenseFileOriginalName, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/WebULMHost/DeactivateLicense2", ReplyAction="http://tempuri.org/WebULMHost/DeactivateLicense2Response")]
        bool DeactivateLicense2(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out int[] retDeActivatedLicenseOffsets, string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/WebULMHost/DeactivateLicense2", ReplyAction="http://tempuri.org/WebULMHost/DeactivateLicense2Response")]
        System.IAsyncResult BeginDeactivateLicense2(string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted, System.AsyncCallback callback, object asyncState);
        
        bool EndDeactivateLicense2(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out int[] retDeActivatedLicenseOffsets, System.IAsyncResult result);
    }
}
