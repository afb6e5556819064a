/*
 * Declares completion events on the partial client class, one per service operation, each typed by
 * its own completed-event-args class. These are field-like events, so each keeps its own delegate
 * list, which is null until the first handler is added. Code outside the class can only add or
 * remove handlers; it cannot raise or reset them.
 */
namespace WebULMConfig.WebULMHost {
    
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        /// <summary>
        /// A handler added here hears only this operation. To hear several operations, subscribe to
        /// each event separately.
        /// </summary>
        public event System.EventHandler<GetWelcomeMessagesCompletedEventArgs> GetWelcomeMessagesCompleted;
        public event System.EventHandler<DeactivateLicenseOnBehalfOfCustomerCompletedEventArgs> DeactivateLicenseOnBehalfOfCustomerCompleted;
        public event System.EventHandler<DownloadActiveLicenseFileCompletedEventArgs> DownloadActiveLicenseFileCompleted;
        public event System.EventHandler<EmailActiveLicenseFileCompletedEventArgs> EmailActiveLicenseFileCompleted;
        public event System.EventHandler<EmailActiveLicenseFileOnBehalfOfCustomerCompletedEventArgs> EmailActiveLicenseFileOnBehalfOfCustomerCompleted;
        /// <summary>
        /// The three GetOrderInfo events keep separate lists, so a handler on one is not called for
        /// the others.
        /// </summary>
        public event System.EventHandler<GetOrderInfoFromClientKeyCompletedEventArgs> GetOrderInfoFromClientKeyCompleted;
        public event System.EventHandler<GetOrderInfoFromOrderKeyCompletedEventArgs> GetOrderInfoFromOrderKeyCompleted;
        public event System.EventHandler<GetOrderInfoCompletedEventArgs> GetOrderInfoCompleted;
        public event System.EventHandler<QueryActiveUserInfoCompletedEventArgs> QueryActiveUserInfoCompleted;
        public event System.EventHandler<QueryUserInfoByEmailCompletedEventArgs> QueryUserInfoByEmailCompleted;
        public event System.EventHandler<QueryUserInfosCompletedEventArgs> QueryUserInfosCompleted;
        public event System.EventHandler<QueryCustomerInfoCompletedEventArgs> QueryCustomerInfoCompleted;
        /// <summary>
        /// This event is distinct from QueryCustomerInfoCompleted, so subscribing to one does not
        /// subscribe to the other.
        /// </summary>
        public event System.EventHandler<QueryCustomerInfos2CompletedEventArgs> QueryCustomerInfos2Completed;
        public event System.EventHandler<QueryCustomerAllowedProductsCompletedEventArgs> QueryCustomerAllowedProductsCompleted;
        public event System.EventHandler<UpdateCustomerAllowedProductsCompletedEventArgs> UpdateCustomerAllowedProductsCompleted;
        public event System.EventHandler<QueryCustomersUsingLicenseCompletedEventArgs> QueryCustomersUsingLicenseCompleted;
        public event System.EventHandler<QueryUsersInfoCompletedEventArgs> QueryUsersInfoCompleted;
        public event System.EventHandler<AddProductLineCompletedEventArgs> AddProductLineCompleted;
        public event System.EventHandler<UpdateProductLineInfoCompletedEventArgs> UpdateProductLineInfoCompleted;
        public event System.EventHandler<QueryProductLinesCompletedEventArgs> QueryProductLinesCompleted;
        /// <summary>
        /// Adding the same handler twice makes it run twice per raise, and each -= removes one
        /// occurrence.
        /// </summary>
        public event System.EventHandler<AddLicenseNamespaceCompletedEventArgs> AddLicenseNamespaceCompleted;
    }
}
