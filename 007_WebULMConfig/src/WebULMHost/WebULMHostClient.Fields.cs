namespace WebULMConfig.WebULMHost {
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost
    {
        
        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDenyPendingLicenseRequestDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDenyPendingLicenseRequestDelegate;

        private System.Threading.SendOrPostCallback onDenyPendingLicenseRequestCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryPendingLicenseRequestsForApprovalDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryPendingLicenseRequestsForApprovalDelegate;

        private System.Threading.SendOrPostCallback onQueryPendingLicenseRequestsForApprovalCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUserCanDownloadForOrderDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUserCanDownloadForOrderDelegate;

        private System.Threading.SendOrPostCallback onUserCanDownloadForOrderCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDownloadAvailableDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDownloadAvailableDelegate;

        private System.Threading.SendOrPostCallback onDownloadAvailableCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginConcatenateLicensesDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndConcatenateLicensesDelegate;

        private System.Threading.SendOrPostCallback onConcatenateLicensesCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddOrUpdateOrderAttachmentDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddOrUpdateOrderAttachmentDelegate;

        private System.Threading.SendOrPostCallback onAddOrUpdateOrderAttachmentCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryAttachmentsForOrderDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryAttachmentsForOrderDelegate;

        private System.Threading.SendOrPostCallback onQueryAttachmentsForOrderCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryChildOrderInfosDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryChildOrderInfosDelegate;

        private System.Threading.SendOrPostCallback onQueryChildOrderInfosCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginActivateChildOrderDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndActivateChildOrderDelegate;

        private System.Threading.SendOrPostCallback onActivateChildOrderCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginEnableChildOrderDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndEnableChildOrderDelegate;

        private System.Threading.SendOrPostCallback onEnableChildOrderCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDeactivateChildOrderDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDeactivateChildOrderDelegate;

        private System.Threading.SendOrPostCallback onDeactivateChildOrderCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDownloadOrderAttachmentDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDownloadOrderAttachmentDelegate;

        private System.Threading.SendOrPostCallback onDownloadOrderAttachmentCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateOrderInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateOrderInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateOrderInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetMailRoutingInfosDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetMailRoutingInfosDelegate;

        private System.Threading.SendOrPostCallback onGetMailRoutingInfosCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetCountriesListDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetCountriesListDelegate;

        private System.Threading.SendOrPostCallback onGetCountriesListCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetDiagnosticLogContentsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetDiagnosticLogContentsDelegate;

        private System.Threading.SendOrPostCallback onGetDiagnosticLogContentsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginEnumerateHelpAssetsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndEnumerateHelpAssetsDelegate;

        private System.Threading.SendOrPostCallback onEnumerateHelpAssetsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddDownloadEventDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddDownloadEventDelegate;

        private System.Threading.SendOrPostCallback onAddDownloadEventCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryDownloadEventsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryDownloadEventsDelegate;

        private System.Threading.SendOrPostCallback onQueryDownloadEventsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetPluginAppInfosDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetPluginAppInfosDelegate;

        private System.Threading.SendOrPostCallback onGetPluginAppInfosCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginCheckComponentVersionDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndCheckComponentVersionDelegate;

        private System.Threading.SendOrPostCallback onCheckComponentVersionCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetHIPDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetHIPDelegate;

        private System.Threading.SendOrPostCallback onGetHIPCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetWelcomeMessagesDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetWelcomeMessagesDelegate;

        private System.Threading.SendOrPostCallback onGetWelcomeMessagesCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDeactivateLicenseOnBehalfOfCustomerDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDeactivateLicenseOnBehalfOfCustomerDelegate;

        private System.Threading.SendOrPostCallback onDeactivateLicenseOnBehalfOfCustomerCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDownloadActiveLicenseFileDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDownloadActiveLicenseFileDelegate;

        private System.Threading.SendOrPostCallback onDownloadActiveLicenseFileCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginEmailActiveLicenseFileDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndEmailActiveLicenseFileDelegate;

        private System.Threading.SendOrPostCallback onEmailActiveLicenseFileCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginEmailActiveLicenseFileOnBehalfOfCustomerDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndEmailActiveLicenseFileOnBehalfOfCustomerDelegate;

        private System.Threading.SendOrPostCallback onEmailActiveLicenseFileOnBehalfOfCustomerCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetOrderInfoFromClientKeyDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetOrderInfoFromClientKeyDelegate;

        private System.Threading.SendOrPostCallback onGetOrderInfoFromClientKeyCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetOrderInfoFromOrderKeyDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetOrderInfoFromOrderKeyDelegate;

        private System.Threading.SendOrPostCallback onGetOrderInfoFromOrderKeyCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginGetOrderInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndGetOrderInfoDelegate;

        private System.Threading.SendOrPostCallback onGetOrderInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryActiveUserInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryActiveUserInfoDelegate;

        private System.Threading.SendOrPostCallback onQueryActiveUserInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryUserInfoByEmailDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryUserInfoByEmailDelegate;

        private System.Threading.SendOrPostCallback onQueryUserInfoByEmailCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryUserInfosDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryUserInfosDelegate;

        private System.Threading.SendOrPostCallback onQueryUserInfosCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryCustomerInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryCustomerInfoDelegate;

        private System.Threading.SendOrPostCallback onQueryCustomerInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryCustomerInfos2Delegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryCustomerInfos2Delegate;

        private System.Threading.SendOrPostCallback onQueryCustomerInfos2CompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryCustomerAllowedProductsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryCustomerAllowedProductsDelegate;

        private System.Threading.SendOrPostCallback onQueryCustomerAllowedProductsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateCustomerAllowedProductsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateCustomerAllowedProductsDelegate;

        private System.Threading.SendOrPostCallback onUpdateCustomerAllowedProductsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryCustomersUsingLicenseDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryCustomersUsingLicenseDelegate;

        private System.Threading.SendOrPostCallback onQueryCustomersUsingLicenseCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryUsersInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryUsersInfoDelegate;

        private System.Threading.SendOrPostCallback onQueryUsersInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddProductLineDelegate;

        private System.Threading.SendOrPostCallback onAddProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateProductLineInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateProductLineInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateProductLineInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductLinesDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductLinesDelegate;

        private System.Threading.SendOrPostCallback onQueryProductLinesCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddLicenseNamespaceDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddLicenseNamespaceDelegate;

        private System.Threading.SendOrPostCallback onAddLicenseNamespaceCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryLicenseNamespacesDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryLicenseNamespacesDelegate;

        private System.Threading.SendOrPostCallback onQueryLicenseNamespacesCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryLicenseNamespacesForProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryLicenseNamespacesForProductLineDelegate;

        private System.Threading.SendOrPostCallback onQueryLicenseNamespacesForProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAssociateLicenseNamespaceWithProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAssociateLicenseNamespaceWithProductLineDelegate;

        private System.Threading.SendOrPostCallback onAssociateLicenseNamespaceWithProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddProductUpgradeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddProductUpgradeDelegate;

        private System.Threading.SendOrPostCallback onAddProductUpgradeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRemoveProductUpgradeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRemoveProductUpgradeDelegate;

        private System.Threading.SendOrPostCallback onRemoveProductUpgradeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRemoveUpgradableProductDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRemoveUpgradableProductDelegate;

        private System.Threading.SendOrPostCallback onRemoveUpgradableProductCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddUpgradableProductDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddUpgradableProductDelegate;

        private System.Threading.SendOrPostCallback onAddUpgradableProductCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddDownloadFileDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddDownloadFileDelegate;

        private System.Threading.SendOrPostCallback onAddDownloadFileCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddProductDownloadDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddProductDownloadDelegate;

        private System.Threading.SendOrPostCallback onAddProductDownloadCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddProductDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddProductDelegate;

        private System.Threading.SendOrPostCallback onAddProductCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateProductDownloadInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateProductDownloadInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateProductDownloadInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateUpgradableProductInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateUpgradableProductInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateUpgradableProductInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateProductInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateProductInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateProductInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRemoveProductDownloadDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRemoveProductDownloadDelegate;

        private System.Threading.SendOrPostCallback onRemoveProductDownloadCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRemoveProductDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRemoveProductDelegate;

        private System.Threading.SendOrPostCallback onRemoveProductCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductsForProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductsForProductLineDelegate;

        private System.Threading.SendOrPostCallback onQueryProductsForProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryDownloadFilesDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryDownloadFilesDelegate;

        private System.Threading.SendOrPostCallback onQueryDownloadFilesCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductDownloadsForProductDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductDownloadsForProductDelegate;

        private System.Threading.SendOrPostCallback onQueryProductDownloadsForProductCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductDownloadsForProduct2Delegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductDownloadsForProduct2Delegate;

        private System.Threading.SendOrPostCallback onQueryProductDownloadsForProduct2CompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryUpgradableProductsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryUpgradableProductsDelegate;

        private System.Threading.SendOrPostCallback onQueryUpgradableProductsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryUpgradableProductsForProductDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryUpgradableProductsForProductDelegate;

        private System.Threading.SendOrPostCallback onQueryUpgradableProductsForProductCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductUpgradesByParentProductCodeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductUpgradesByParentProductCodeDelegate;

        private System.Threading.SendOrPostCallback onQueryProductUpgradesByParentProductCodeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductUpgradesForUpgradableProductDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductUpgradesForUpgradableProductDelegate;

        private System.Threading.SendOrPostCallback onQueryProductUpgradesForUpgradableProductCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductUpgradesDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductUpgradesDelegate;

        private System.Threading.SendOrPostCallback onQueryProductUpgradesCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryApprovableProductsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryApprovableProductsDelegate;

        private System.Threading.SendOrPostCallback onQueryApprovableProductsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddLicenseTemplateDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddLicenseTemplateDelegate;

        private System.Threading.SendOrPostCallback onAddLicenseTemplateCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRemoveLicenseTemplateDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRemoveLicenseTemplateDelegate;

        private System.Threading.SendOrPostCallback onRemoveLicenseTemplateCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryLicenseTemplatesForProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryLicenseTemplatesForProductLineDelegate;

        private System.Threading.SendOrPostCallback onQueryLicenseTemplatesForProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddEmployeeCanGenerateProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddEmployeeCanGenerateProductLineDelegate;

        private System.Threading.SendOrPostCallback onAddEmployeeCanGenerateProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRemoveEmployeeCanGenerateProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRemoveEmployeeCanGenerateProductLineDelegate;

        private System.Threading.SendOrPostCallback onRemoveEmployeeCanGenerateProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryEmployeesCanGenerateProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryEmployeesCanGenerateProductLineDelegate;

        private System.Threading.SendOrPostCallback onQueryEmployeesCanGenerateProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductLinesThatCanBeGeneratedByEmployeeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductLinesThatCanBeGeneratedByEmployeeDelegate;

        private System.Threading.SendOrPostCallback onQueryProductLinesThatCanBeGeneratedByEmployeeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddEmployeeCanApproveProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddEmployeeCanApproveProductLineDelegate;

        private System.Threading.SendOrPostCallback onAddEmployeeCanApproveProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRemoveEmployeeCanApproveProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRemoveEmployeeCanApproveProductLineDelegate;

        private System.Threading.SendOrPostCallback onRemoveEmployeeCanApproveProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryEmployeesCanApproveProductLineDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryEmployeesCanApproveProductLineDelegate;

        private System.Threading.SendOrPostCallback onQueryEmployeesCanApproveProductLineCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryProductLinesThatCanBeApprovedByEmployeeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryProductLinesThatCanBeApprovedByEmployeeDelegate;

        private System.Threading.SendOrPostCallback onQueryProductLinesThatCanBeApprovedByEmployeeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginSendOrderConfirmationDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndSendOrderConfirmationDelegate;

        private System.Threading.SendOrPostCallback onSendOrderConfirmationCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginApprovePendingLicenseRequestDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndApprovePendingLicenseRequestDelegate;

        private System.Threading.SendOrPostCallback onApprovePendingLicenseRequestCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginApprovePendingLicenseRequestForCustomerDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndApprovePendingLicenseRequestForCustomerDelegate;

        private System.Threading.SendOrPostCallback onApprovePendingLicenseRequestForCustomerCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDownloadOutboxDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDownloadOutboxDelegate;

        private System.Threading.SendOrPostCallback onDownloadOutboxCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddEmployeeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddEmployeeDelegate;

        private System.Threading.SendOrPostCallback onAddEmployeeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateEmployeeInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateEmployeeInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateEmployeeInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginLoginPartnerUserDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndLoginPartnerUserDelegate;

        private System.Threading.SendOrPostCallback onLoginPartnerUserCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginLoginUserDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndLoginUserDelegate;

        private System.Threading.SendOrPostCallback onLoginUserCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginLoginUser2Delegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndLoginUser2Delegate;

        private System.Threading.SendOrPostCallback onLoginUser2CompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginConfirmLoginDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndConfirmLoginDelegate;

        private System.Threading.SendOrPostCallback onConfirmLoginCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginLogoutUserDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndLogoutUserDelegate;

        private System.Threading.SendOrPostCallback onLogoutUserCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginResetUserPasswordDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndResetUserPasswordDelegate;

        private System.Threading.SendOrPostCallback onResetUserPasswordCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginChangeUserPasswordDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndChangeUserPasswordDelegate;

        private System.Threading.SendOrPostCallback onChangeUserPasswordCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginLockOutUserDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndLockOutUserDelegate;

        private System.Threading.SendOrPostCallback onLockOutUserCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginLoginEmployeeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndLoginEmployeeDelegate;

        private System.Threading.SendOrPostCallback onLoginEmployeeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginElevateEmployeeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndElevateEmployeeDelegate;

        private System.Threading.SendOrPostCallback onElevateEmployeeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginEmployeeHasAuthConfiguredDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndEmployeeHasAuthConfiguredDelegate;

        private System.Threading.SendOrPostCallback onEmployeeHasAuthConfiguredCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginCreateNewAuthDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndCreateNewAuthDelegate;

        private System.Threading.SendOrPostCallback onCreateNewAuthCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginCreateSingleUseAuthDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndCreateSingleUseAuthDelegate;

        private System.Threading.SendOrPostCallback onCreateSingleUseAuthCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginInvalidateExistingAuthDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndInvalidateExistingAuthDelegate;

        private System.Threading.SendOrPostCallback onInvalidateExistingAuthCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginResetEmployeePasswordDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndResetEmployeePasswordDelegate;

        private System.Threading.SendOrPostCallback onResetEmployeePasswordCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginChangeEmployeePasswordDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndChangeEmployeePasswordDelegate;

        private System.Threading.SendOrPostCallback onChangeEmployeePasswordCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginLockOutEmployeeDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndLockOutEmployeeDelegate;

        private System.Threading.SendOrPostCallback onLockOutEmployeeCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryEmployeeInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryEmployeeInfoDelegate;

        private System.Threading.SendOrPostCallback onQueryEmployeeInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryEmployeesInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryEmployeesInfoDelegate;

        private System.Threading.SendOrPostCallback onQueryEmployeesInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginModifyEmployeePermissionsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndModifyEmployeePermissionsDelegate;

        private System.Threading.SendOrPostCallback onModifyEmployeePermissionsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddUserDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddUserDelegate;

        private System.Threading.SendOrPostCallback onAddUserCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddUserWithHumanInteractionProofDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddUserWithHumanInteractionProofDelegate;

        private System.Threading.SendOrPostCallback onAddUserWithHumanInteractionProofCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateUserInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateUserInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateUserInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateUserInfoOnBehalfDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateUserInfoOnBehalfDelegate;

        private System.Threading.SendOrPostCallback onUpdateUserInfoOnBehalfCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddCustomerDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddCustomerDelegate;

        private System.Threading.SendOrPostCallback onAddCustomerCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdateCustomerInfoDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdateCustomerInfoDelegate;

        private System.Threading.SendOrPostCallback onUpdateCustomerInfoCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddOrderDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddOrderDelegate;

        private System.Threading.SendOrPostCallback onAddOrderCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRenewOrderDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRenewOrderDelegate;

        private System.Threading.SendOrPostCallback onRenewOrderCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRenewOrderExDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRenewOrderExDelegate;

        private System.Threading.SendOrPostCallback onRenewOrderExCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryCustomerOrdersDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryCustomerOrdersDelegate;

        private System.Threading.SendOrPostCallback onQueryCustomerOrdersCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryUserPersonalOrdersDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryUserPersonalOrdersDelegate;

        private System.Threading.SendOrPostCallback onQueryUserPersonalOrdersCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryUserPendingProductRequestsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryUserPendingProductRequestsDelegate;

        private System.Threading.SendOrPostCallback onQueryUserPendingProductRequestsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginAddPendingLicenseRequestDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndAddPendingLicenseRequestDelegate;

        private System.Threading.SendOrPostCallback onAddPendingLicenseRequestCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginUpdatePendingLicenseRequestDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndUpdatePendingLicenseRequestDelegate;

        private System.Threading.SendOrPostCallback onUpdatePendingLicenseRequestCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryOrdersDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryOrdersDelegate;

        private System.Threading.SendOrPostCallback onQueryOrdersCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryOrdersFullDetailsDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryOrdersFullDetailsDelegate;

        private System.Threading.SendOrPostCallback onQueryOrdersFullDetailsCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryOrdersForUserDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryOrdersForUserDelegate;

        private System.Threading.SendOrPostCallback onQueryOrdersForUserCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginQueryOrdersUserDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndQueryOrdersUserDelegate;

        private System.Threading.SendOrPostCallback onQueryOrdersUserCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRegisterUsersForOrderKeyDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRegisterUsersForOrderKeyDelegate;

        private System.Threading.SendOrPostCallback onRegisterUsersForOrderKeyCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRegisterUserForClientKeyDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRegisterUserForClientKeyDelegate;

        private System.Threading.SendOrPostCallback onRegisterUserForClientKeyCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginRegisterUserForClientKeyOnBehalfOfCustomerDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndRegisterUserForClientKeyOnBehalfOfCustomerDelegate;

        private System.Threading.SendOrPostCallback onRegisterUserForClientKeyOnBehalfOfCustomerCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginActivateLicenseDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndActivateLicenseDelegate;

        private System.Threading.SendOrPostCallback onActivateLicenseCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginActivateLicense2Delegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndActivateLicense2Delegate;

        private System.Threading.SendOrPostCallback onActivateLicense2CompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginActivateLicenseOnBehalfOfCustomerDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndActivateLicenseOnBehalfOfCustomerDelegate;

        private System.Threading.SendOrPostCallback onActivateLicenseOnBehalfOfCustomerCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDeactivateLicenseDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDeactivateLicenseDelegate;

        private System.Threading.SendOrPostCallback onDeactivateLicenseCompletedDelegate;

        private System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate onBeginDeactivateLicense2Delegate;

        private System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate onEndDeactivateLicense2Delegate;

        private System.Threading.SendOrPostCallback onDeactivateLicense2CompletedDelegate;

        private System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> denyPendingLicenseRequestCompleted;

        private System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> queryPendingLicenseRequestsForApprovalCompleted;

        private System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> userCanDownloadForOrderCompleted;

        private System.EventHandler<DownloadAvailableCompletedEventArgs> downloadAvailableCompleted;

        private System.EventHandler<ConcatenateLicensesCompletedEventArgs> concatenateLicensesCompleted;

        private System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> addOrUpdateOrderAttachmentCompleted;

        private System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> queryAttachmentsForOrderCompleted;

        private System.EventHandler<QueryChildOrderInfosCompletedEventArgs> queryChildOrderInfosCompleted;

        private System.EventHandler<ActivateChildOrderCompletedEventArgs> activateChildOrderCompleted;

        private System.EventHandler<EnableChildOrderCompletedEventArgs> enableChildOrderCompleted;

        private System.EventHandler<DeactivateChildOrderCompletedEventArgs> deactivateChildOrderCompleted;

        private System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> downloadOrderAttachmentCompleted;

        private System.EventHandler<UpdateOrderInfoCompletedEventArgs> updateOrderInfoCompleted;

        private System.EventHandler<GetMailRoutingInfosCompletedEventArgs> getMailRoutingInfosCompleted;

        private System.EventHandler<GetCountriesListCompletedEventArgs> getCountriesListCompleted;

        private System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> getDiagnosticLogContentsCompleted;

        private System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> enumerateHelpAssetsCompleted;

        private System.EventHandler<AddDownloadEventCompletedEventArgs> addDownloadEventCompleted;

        private System.EventHandler<QueryDownloadEventsCompletedEventArgs> queryDownloadEventsCompleted;

        private System.EventHandler<GetPluginAppInfosCompletedEventArgs> getPluginAppInfosCompleted;

        private System.EventHandler<CheckComponentVersionCompletedEventArgs> checkComponentVersionCompleted;

        private System.EventHandler<GetHIPCompletedEventArgs> getHIPCompleted;

        private System.EventHandler<GetWelcomeMessagesCompletedEventArgs> getWelcomeMessagesCompleted;

        private System.EventHandler<DeactivateLicenseOnBehalfOfCustomerCompletedEventArgs> deactivateLicenseOnBehalfOfCustomerCompleted;

        private System.EventHandler<DownloadActiveLicenseFileCompletedEventArgs> downloadActiveLicenseFileCompleted;

        private System.EventHandler<EmailActiveLicenseFileCompletedEventArgs> emailActiveLicenseFileCompleted;

        private System.EventHandler<EmailActiveLicenseFileOnBehalfOfCustomerCompletedEventArgs> emailActiveLicenseFileOnBehalfOfCustomerCompleted;

        private System.EventHandler<GetOrderInfoFromClientKeyCompletedEventArgs> getOrderInfoFromClientKeyCompleted;

        private System.EventHandler<GetOrderInfoFromOrderKeyCompletedEventArgs> getOrderInfoFromOrderKeyCompleted;

        private System.EventHandler<GetOrderInfoCompletedEventArgs> getOrderInfoCompleted;

        private System.EventHandler<QueryActiveUserInfoCompletedEventArgs> queryActiveUserInfoCompleted;

        private System.EventHandler<QueryUserInfoByEmailCompletedEventArgs> queryUserInfoByEmailCompleted;

        private System.EventHandler<QueryUserInfosCompletedEventArgs> queryUserInfosCompleted;

        private System.EventHandler<QueryCustomerInfoCompletedEventArgs> queryCustomerInfoCompleted;

        private System.EventHandler<QueryCustomerInfos2CompletedEventArgs> queryCustomerInfos2Completed;

        private System.EventHandler<QueryCustomerAllowedProductsCompletedEventArgs> queryCustomerAllowedProductsCompleted;

        private System.EventHandler<UpdateCustomerAllowedProductsCompletedEventArgs> updateCustomerAllowedProductsCompleted;

        private System.EventHandler<QueryCustomersUsingLicenseCompletedEventArgs> queryCustomersUsingLicenseCompleted;

        private System.EventHandler<QueryUsersInfoCompletedEventArgs> queryUsersInfoCompleted;

        private System.EventHandler<AddProductLineCompletedEventArgs> addProductLineCompleted;

        private System.EventHandler<UpdateProductLineInfoCompletedEventArgs> updateProductLineInfoCompleted;

        private System.EventHandler<QueryProductLinesCompletedEventArgs> queryProductLinesCompleted;

        private System.EventHandler<AddLicenseNamespaceCompletedEventArgs> addLicenseNamespaceCompleted;

        private System.EventHandler<QueryLicenseNamespacesCompletedEventArgs> queryLicenseNamespacesCompleted;

        private System.EventHandler<QueryLicenseNamespacesForProductLineCompletedEventArgs> queryLicenseNamespacesForProductLineCompleted;

        private System.EventHandler<AssociateLicenseNamespaceWithProductLineCompletedEventArgs> associateLicenseNamespaceWithProductLineCompleted;

        private System.EventHandler<AddProductUpgradeCompletedEventArgs> addProductUpgradeCompleted;

        private System.EventHandler<RemoveProductUpgradeCompletedEventArgs> removeProductUpgradeCompleted;

        private System.EventHandler<RemoveUpgradableProductCompletedEventArgs> removeUpgradableProductCompleted;

        private System.EventHandler<AddUpgradableProductCompletedEventArgs> addUpgradableProductCompleted;

        private System.EventHandler<AddDownloadFileCompletedEventArgs> addDownloadFileCompleted;

        private System.EventHandler<AddProductDownloadCompletedEventArgs> addProductDownloadCompleted;

        private System.EventHandler<AddProductCompletedEventArgs> addProductCompleted;

        private System.EventHandler<UpdateProductDownloadInfoCompletedEventArgs> updateProductDownloadInfoCompleted;

        private System.EventHandler<UpdateUpgradableProductInfoCompletedEventArgs> updateUpgradableProductInfoCompleted;

        private System.EventHandler<UpdateProductInfoCompletedEventArgs> updateProductInfoCompleted;

        private System.EventHandler<RemoveProductDownloadCompletedEventArgs> removeProductDownloadCompleted;

        private System.EventHandler<RemoveProductCompletedEventArgs> removeProductCompleted;

        private System.EventHandler<QueryProductsForProductLineCompletedEventArgs> queryProductsForProductLineCompleted;

        private System.EventHandler<QueryDownloadFilesCompletedEventArgs> queryDownloadFilesCompleted;

        private System.EventHandler<QueryProductDownloadsForProductCompletedEventArgs> queryProductDownloadsForProductCompleted;

        private System.EventHandler<QueryProductDownloadsForProduct2CompletedEventArgs> queryProductDownloadsForProduct2Completed;

        private System.EventHandler<QueryUpgradableProductsCompletedEventArgs> queryUpgradableProductsCompleted;

        private System.EventHandler<QueryUpgradableProductsForProductCompletedEventArgs> queryUpgradableProductsForProductCompleted;

        private System.EventHandler<QueryProductUpgradesByParentProductCodeCompletedEventArgs> queryProductUpgradesByParentProductCodeCompleted;

        private System.EventHandler<QueryProductUpgradesForUpgradableProductCompletedEventArgs> queryProductUpgradesForUpgradableProductCompleted;

        private System.EventHandler<QueryProductUpgradesCompletedEventArgs> queryProductUpgradesCompleted;

        private System.EventHandler<QueryApprovableProductsCompletedEventArgs> queryApprovableProductsCompleted;

        private System.EventHandler<AddLicenseTemplateCompletedEventArgs> addLicenseTemplateCompleted;

        private System.EventHandler<RemoveLicenseTemplateCompletedEventArgs> removeLicenseTemplateCompleted;

        private System.EventHandler<QueryLicenseTemplatesForProductLineCompletedEventArgs> queryLicenseTemplatesForProductLineCompleted;

        private System.EventHandler<AddEmployeeCanGenerateProductLineCompletedEventArgs> addEmployeeCanGenerateProductLineCompleted;

        private System.EventHandler<RemoveEmployeeCanGenerateProductLineCompletedEventArgs> removeEmployeeCanGenerateProductLineCompleted;

        private System.EventHandler<QueryEmployeesCanGenerateProductLineCompletedEventArgs> queryEmployeesCanGenerateProductLineCompleted;

        private System.EventHandler<QueryProductLinesThatCanBeGeneratedByEmployeeCompletedEventArgs> queryProductLinesThatCanBeGeneratedByEmployeeCompleted;

        private System.EventHandler<AddEmployeeCanApproveProductLineCompletedEventArgs> addEmployeeCanApproveProductLineCompleted;

        private System.EventHandler<RemoveEmployeeCanApproveProductLineCompletedEventArgs> removeEmployeeCanApproveProductLineCompleted;

        private System.EventHandler<QueryEmployeesCanApproveProductLineCompletedEventArgs> queryEmployeesCanApproveProductLineCompleted;

        private System.EventHandler<QueryProductLinesThatCanBeApprovedByEmployeeCompletedEventArgs> queryProductLinesThatCanBeApprovedByEmployeeCompleted;

        private System.EventHandler<SendOrderConfirmationCompletedEventArgs> sendOrderConfirmationCompleted;

        private System.EventHandler<ApprovePendingLicenseRequestCompletedEventArgs> approvePendingLicenseRequestCompleted;

        private System.EventHandler<ApprovePendingLicenseRequestForCustomerCompletedEventArgs> approvePendingLicenseRequestForCustomerCompleted;

        private System.EventHandler<DownloadOutboxCompletedEventArgs> downloadOutboxCompleted;

        private System.EventHandler<AddEmployeeCompletedEventArgs> addEmployeeCompleted;

        private System.EventHandler<UpdateEmployeeInfoCompletedEventArgs> updateEmployeeInfoCompleted;

        private System.EventHandler<LoginPartnerUserCompletedEventArgs> loginPartnerUserCompleted;

        private System.EventHandler<LoginUserCompletedEventArgs> loginUserCompleted;

        private System.EventHandler<LoginUser2CompletedEventArgs> loginUser2Completed;

        private System.EventHandler<ConfirmLoginCompletedEventArgs> confirmLoginCompleted;

        private System.EventHandler<LogoutUserCompletedEventArgs> logoutUserCompleted;

        private System.EventHandler<ResetUserPasswordCompletedEventArgs> resetUserPasswordCompleted;

        private System.EventHandler<ChangeUserPasswordCompletedEventArgs> changeUserPasswordCompleted;

        private System.EventHandler<LockOutUserCompletedEventArgs> lockOutUserCompleted;

        private System.EventHandler<LoginEmployeeCompletedEventArgs> loginEmployeeCompleted;

        private System.EventHandler<ElevateEmployeeCompletedEventArgs> elevateEmployeeCompleted;

        private System.EventHandler<EmployeeHasAuthConfiguredCompletedEventArgs> employeeHasAuthConfiguredCompleted;

        private System.EventHandler<CreateNewAuthCompletedEventArgs> createNewAuthCompleted;

        private System.EventHandler<CreateSingleUseAuthCompletedEventArgs> createSingleUseAuthCompleted;

        private System.EventHandler<InvalidateExistingAuthCompletedEventArgs> invalidateExistingAuthCompleted;

        private System.EventHandler<ResetEmployeePasswordCompletedEventArgs> resetEmployeePasswordCompleted;

        private System.EventHandler<ChangeEmployeePasswordCompletedEventArgs> changeEmployeePasswordCompleted;

        private System.EventHandler<LockOutEmployeeCompletedEventArgs> lockOutEmployeeCompleted;

        private System.EventHandler<QueryEmployeeInfoCompletedEventArgs> queryEmployeeInfoCompleted;

        private System.EventHandler<QueryEmployeesInfoCompletedEventArgs> queryEmployeesInfoCompleted;

        private System.EventHandler<ModifyEmployeePermissionsCompletedEventArgs> modifyEmployeePermissionsCompleted;

        private System.EventHandler<AddUserCompletedEventArgs> addUserCompleted;

        private System.EventHandler<AddUserWithHumanInteractionProofCompletedEventArgs> addUserWithHumanInteractionProofCompleted;

        private System.EventHandler<UpdateUserInfoCompletedEventArgs> updateUserInfoCompleted;

        private System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> updateUserInfoOnBehalfCompleted;

        private System.EventHandler<AddCustomerCompletedEventArgs> addCustomerCompleted;

        private System.EventHandler<UpdateCustomerInfoCompletedEventArgs> updateCustomerInfoCompleted;

        private System.EventHandler<AddOrderCompletedEventArgs> addOrderCompleted;

        private System.EventHandler<RenewOrderCompletedEventArgs> renewOrderCompleted;

        private System.EventHandler<RenewOrderExCompletedEventArgs> renewOrderExCompleted;

        private System.EventHandler<QueryCustomerOrdersCompletedEventArgs> queryCustomerOrdersCompleted;

        private System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> queryUserPersonalOrdersCompleted;

        private System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> queryUserPendingProductRequestsCompleted;

        private System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> addPendingLicenseRequestCompleted;

        private System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> updatePendingLicenseRequestCompleted;

        private System.EventHandler<QueryOrdersCompletedEventArgs> queryOrdersCompleted;

        private System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> queryOrdersFullDetailsCompleted;

        private System.EventHandler<QueryOrdersForUserCompletedEventArgs> queryOrdersForUserCompleted;

        private System.EventHandler<QueryOrdersUserCompletedEventArgs> queryOrdersUserCompleted;

        private System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> registerUsersForOrderKeyCompleted;

        private System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> registerUserForClientKeyCompleted;

        private System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> registerUserForClientKeyOnBehalfOfCustomerCompleted;

        private System.EventHandler<ActivateLicenseCompletedEventArgs> activateLicenseCompleted;

        private System.EventHandler<ActivateLicense2CompletedEventArgs> activateLicense2Completed;

        private System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> activateLicenseOnBehalfOfCustomerCompleted;

        private System.EventHandler<DeactivateLicenseCompletedEventArgs> deactivateLicenseCompleted;

        private System.EventHandler<DeactivateLicense2CompletedEventArgs> deactivateLicense2Completed;
    }
}
