/*
 * Declares the client's public completion events for license namespace, product, download file and
 * upgrade operations. Each event's handler type is bound to that operation's own completed event
 * args class, so a subscriber gets results already typed for that one operation. The events hold
 * no other state and share none with each other.
 */
namespace WebULMConfig.WebULMHost {
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        /// <summary>
        /// Field-like events are multicast: several handlers may attach with +=, each runs in
        /// subscription order when raised, and -= detaches one.
        /// </summary>
        public event System.EventHandler<QueryLicenseNamespacesCompletedEventArgs> QueryLicenseNamespacesCompleted;

        public event System.EventHandler<QueryLicenseNamespacesForProductLineCompletedEventArgs> QueryLicenseNamespacesForProductLineCompleted;

        public event System.EventHandler<AssociateLicenseNamespaceWithProductLineCompletedEventArgs> AssociateLicenseNamespaceWithProductLineCompleted;

        public event System.EventHandler<AddProductUpgradeCompletedEventArgs> AddProductUpgradeCompleted;

        /// <summary>
        /// Product upgrades and upgradable products, at the next two events, are separate
        /// operations with separate events, so a handler on one never sees the other's results.
        /// </summary>
        public event System.EventHandler<RemoveProductUpgradeCompletedEventArgs> RemoveProductUpgradeCompleted;

        public event System.EventHandler<RemoveUpgradableProductCompletedEventArgs> RemoveUpgradableProductCompleted;

        public event System.EventHandler<AddUpgradableProductCompletedEventArgs> AddUpgradableProductCompleted;

        public event System.EventHandler<AddDownloadFileCompletedEventArgs> AddDownloadFileCompleted;

        public event System.EventHandler<AddProductDownloadCompletedEventArgs> AddProductDownloadCompleted;

        public event System.EventHandler<AddProductCompletedEventArgs> AddProductCompleted;

        public event System.EventHandler<UpdateProductDownloadInfoCompletedEventArgs> UpdateProductDownloadInfoCompleted;

        public event System.EventHandler<UpdateUpgradableProductInfoCompletedEventArgs> UpdateUpgradableProductInfoCompleted;

        public event System.EventHandler<UpdateProductInfoCompletedEventArgs> UpdateProductInfoCompleted;

        public event System.EventHandler<RemoveProductDownloadCompletedEventArgs> RemoveProductDownloadCompleted;

        public event System.EventHandler<RemoveProductCompletedEventArgs> RemoveProductCompleted;

        public event System.EventHandler<QueryProductsForProductLineCompletedEventArgs> QueryProductsForProductLineCompleted;

        public event System.EventHandler<QueryDownloadFilesCompletedEventArgs> QueryDownloadFilesCompleted;

        public event System.EventHandler<QueryProductDownloadsForProductCompletedEventArgs> QueryProductDownloadsForProductCompleted;

        /// <summary>
        /// This is a distinct event from QueryProductDownloadsForProductCompleted, with its own
        /// args type, so attaching to one does not subscribe to the other.
        /// </summary>
        public event System.EventHandler<QueryProductDownloadsForProduct2CompletedEventArgs> QueryProductDownloadsForProduct2Completed;

        public event System.EventHandler<QueryUpgradableProductsCompletedEventArgs> QueryUpgradableProductsCompleted;

        public event System.EventHandler<QueryUpgradableProductsForProductCompletedEventArgs> QueryUpgradableProductsForProductCompleted;

        public event System.EventHandler<QueryProductUpgradesByParentProductCodeCompletedEventArgs> QueryProductUpgradesByParentProductCodeCompleted;
    }
}
