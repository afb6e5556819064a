/*
 * Exposes the product, download and upgrade operations of the WebULMHost service contract on its
 * client proxy, each in three forms: a blocking call, a Begin/End pair and an event-based Async
 * call. The blocking and Begin/End methods forward straight to base.Channel, the channel that
 * ClientBase creates for the contract. Each Async method fills three delegate fields once (begin,
 * end and completed) and passes them to ClientBase.InvokeAsync with a packed object[] of arguments
 * and the caller's userState. InvokeAsync calls the OnBegin method, which unpacks the array. When
 * the call finishes, the OnEnd method packs the out values and return value into an object[], and
 * the completed method raises the matching event.
 */
using System;
using System.ComponentModel;
using System.ServiceModel;

namespace WebULMConfig.WebULMHost
{
    public partial class WebULMHostClient : ClientBase<WebULMHost>, WebULMHost
    {
        /// <summary>
        /// Event-based form of the download removal. The result comes back only through the
        /// completed delegate cached below, never as a return value, and userState is handed back
        /// unchanged so that a caller can tell concurrent calls apart.
        /// </summary>
        public void RemoveProductDownloadAsync(long employeeID, byte[] employeeSecurityToken, long downloadID, object userState)
        {
            // Each of the three delegate fields is assigned on first use and reused afterwards, so
            // repeated Async calls do not build new delegate instances.
            if (onBeginRemoveProductDownloadDelegate == null)
            {
                onBeginRemoveProductDownloadDelegate = OnBeginRemoveProductDownload;
            }
            if (onEndRemoveProductDownloadDelegate == null)
            {
                onEndRemoveProductDownloadDelegate = OnEndRemoveProductDownload;
            }
            if (onRemoveProductDownloadCompletedDelegate == null)
            {
                onRemoveProductDownloadCompletedDelegate = OnRemoveProductDownloadCompleted;
            }
            // The argument order here (employee ID, token, download ID) is the positional contract
            // that the begin delegate relies on when it unboxes the array.
            InvokeAsync(onBeginRemoveProductDownloadDelegate, new object[3] { employeeID, employeeSecurityToken, downloadID }, onEndRemoveProductDownloadDelegate, onRemoveProductDownloadCompletedDelegate, userState);
        }

        /// <summary>
        /// Blocking call: the calling thread waits for the service reply, and the bool result and
        /// error code are passed through unchanged from the channel.
        /// </summary>
        public bool RemoveProduct(out WebULMHostRemoveProductErrorEnum error, long employeeID, byte[] employeeSecurityToken, long productID)
        {
            return base.Channel.RemoveProduct(out error, employeeID, employeeSecurityToken, productID);
        }

        /// <summary>
        /// Advanced browsability hides this from default IntelliSense lists. It starts the call and
        /// returns an IAsyncResult that must later be handed to EndRemoveProduct to collect the
        /// outcome.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginRemoveProduct(long employeeID, byte[] employeeSecurityToken, long productID, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginRemoveProduct(employeeID, employeeSecurityToken, productID, callback, asyncState);
        }

        /// <summary>
        /// Must receive the IAsyncResult from BeginRemoveProduct. It fills error and returns the
        /// bool that the service produced for that call.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndRemoveProduct(out WebULMHostRemoveProductErrorEnum error, IAsyncResult result)
        {
            return base.Channel.EndRemoveProduct(out error, result);
        }

        /// <summary>
        /// Called by InvokeAsync with the array built in RemoveProductAsync, and unpacks it by
        /// position.
        /// </summary>
        private IAsyncResult OnBeginRemoveProduct(object[] inValues, AsyncCallback callback, object asyncState)
        {
            // Each cast unboxes by position. For example, RemoveProductAsync(5, token, 42) packs
            // {5L, token, 42L}, so [0] gives 5 and [2] gives 42. A value boxed as any type other
            // than long would throw InvalidCastException here.
            long employeeID = (long)inValues[0];
            byte[] employeeSecurityToken = (byte[])inValues[1];
            long productID = (long)inValues[2];
            return BeginRemoveProduct(employeeID, employeeSecurityToken, productID, callback, asyncState);
        }

        private object[] OnEndRemoveProduct(IAsyncResult result)
        {
            // GetDefaultValueForInitialization returns default(T), here the enum's zero value.
            // This only satisfies definite assignment, because EndRemoveProduct overwrites it
            // through the out parameter.
            WebULMHostRemoveProductErrorEnum error = GetDefaultValueForInitialization<WebULMHostRemoveProductErrorEnum>();
            bool retVal = EndRemoveProduct(out error, result);
            // Results order is error first and the return value last. Consumers of
            // RemoveProductCompleted receive exactly this array through the event args, so
            // reordering it changes what they read.
            return new object[2] { error, retVal };
        }

        /// <summary>
        /// Runs after the call completes. The state is the InvokeAsyncCompletedEventArgs that
        /// ClientBase builds from the OnEnd result array, any exception and the cancelled flag.
        /// </summary>
        private void OnRemoveProductCompleted(object state)
        {
            // With no subscriber, the outcome, including any exception, is dropped without notice.
            if (this.RemoveProductCompleted != null)
            {
                // The cast holds because ClientBase passes its completed-args object as the state
                // for this callback.
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                // Copies Results, Error, Cancelled and UserState into the operation-specific args
                // type, then raises the event with this client as the sender.
                this.RemoveProductCompleted(this, new RemoveProductCompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Convenience overload. It passes a null userState, so the completed event cannot tell
        /// this call apart from other calls made the same way.
        /// </summary>
        public void RemoveProductAsync(long employeeID, byte[] employeeSecurityToken, long productID)
        {
            RemoveProductAsync(employeeID, employeeSecurityToken, productID, null);
        }

        /// <summary>
        /// Event-based remove. It returns at once, and the outcome arrives later through
        /// RemoveProductCompleted.
        /// </summary>
        public void RemoveProductAsync(long employeeID, byte[] employeeSecurityToken, long productID, object userState)
        {
            if (onBeginRemoveProductDelegate == null)
            {
                onBeginRemoveProductDelegate = OnBeginRemoveProduct;
            }
            if (onEndRemoveProductDelegate == null)
            {
                onEndRemoveProductDelegate = OnEndRemoveProduct;
            }
            if (onRemoveProductCompletedDelegate == null)
            {
                onRemoveProductCompletedDelegate = OnRemoveProductCompleted;
            }
            // Positions 0 to 2 here must stay in step with the casts in OnBeginRemoveProduct.
            InvokeAsync(onBeginRemoveProductDelegate, new object[3] { employeeID, employeeSecurityToken, productID }, onEndRemoveProductDelegate, onRemoveProductCompletedDelegate, userState);
        }

        /// <summary>
        /// Blocking query. It returns the service's bool and fills both the error code and the
        /// product array from the reply.
        /// </summary>
        public bool QueryProductsForProductLine(out WebULMHostQueryProductsForProductLineErrorEnum error, out WebULMHostProductInfo2[] retProductInfos, long employeeID, byte[] employeeSecurityToken, long productLineID)
        {
            return base.Channel.QueryProductsForProductLine(out error, out retProductInfos, employeeID, employeeSecurityToken, productLineID);
        }

        /// <summary>
        /// Starts the product-line query without blocking. It pairs with
        /// EndQueryProductsForProductLine.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryProductsForProductLine(long employeeID, byte[] employeeSecurityToken, long productLineID, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryProductsForProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }

        /// <summary>
        /// Both out values are set from the completed call identified by result.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryProductsForProductLine(out WebULMHostQueryProductsForProductLineErrorEnum error, out WebULMHostProductInfo2[] retProductInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryProductsForProductLine(out error, out retProductInfos, result);
        }

        /// <summary>
        /// Unpacks the three positional arguments built in QueryProductsForProductLineAsync.
        /// </summary>
        private IAsyncResult OnBeginQueryProductsForProductLine(object[] inValues, AsyncCallback callback, object asyncState)
        {
            long employeeID = (long)inValues[0];
            byte[] employeeSecurityToken = (byte[])inValues[1];
            // Index 2 holds the product line ID, not a product ID, matching the packing order in
            // the Async method.
            long productLineID = (long)inValues[2];
            return BeginQueryProductsForProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }

        /// <summary>
        /// Turns the End call's two out values and its return value into one array for ClientBase.
        /// </summary>
        private object[] OnEndQueryProductsForProductLine(IAsyncResult result)
        {
            WebULMHostQueryProductsForProductLineErrorEnum error = GetDefaultValueForInitialization<WebULMHostQueryProductsForProductLineErrorEnum>();
            // default of an array type is null. It is replaced by whatever
            // EndQueryProductsForProductLine assigns.
            WebULMHostProductInfo2[] retProductInfos = GetDefaultValueForInitialization<WebULMHostProductInfo2[]>();
            bool retVal = EndQueryProductsForProductLine(out error, out retProductInfos, result);
            // Three results in the order error, product infos, return value. Consumers of the
            // completed event index into this order.
            return new object[3] { error, retProductInfos, retVal };
        }

        /// <summary>
        /// Raises QueryProductsForProductLineCompleted only when at least one handler is attached.
        /// </summary>
        private void OnQueryProductsForProductLineCompleted(object state)
        {
            if (this.QueryProductsForProductLineCompleted != null)
            {
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                this.QueryProductsForProductLineCompleted(this, new QueryProductsForProductLineCompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryProductsForProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID)
        {
            QueryProductsForProductLineAsync(employeeID, employeeSecurityToken, productLineID, null);
        }

        /// <summary>
        /// Caches the delegates on first use, then schedules the call through InvokeAsync.
        /// </summary>
        public void QueryProductsForProductLineAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, object userState)
        {
            if (onBeginQueryProductsForProductLineDelegate == null)
            {
                onBeginQueryProductsForProductLineDelegate = OnBeginQueryProductsForProductLine;
            }
            if (onEndQueryProductsForProductLineDelegate == null)
            {
                onEndQueryProductsForProductLineDelegate = OnEndQueryProductsForProductLine;
            }
            if (onQueryProductsForProductLineCompletedDelegate == null)
            {
                onQueryProductsForProductLineCompletedDelegate = OnQueryProductsForProductLineCompleted;
            }
            // The array order (employee ID, token, product line ID) matches the casts in
            // OnBeginQueryProductsForProductLine.
            InvokeAsync(onBeginQueryProductsForProductLineDelegate, new object[3] { employeeID, employeeSecurityToken, productLineID }, onEndQueryProductsForProductLineDelegate, onQueryProductsForProductLineCompletedDelegate, userState);
        }

        /// <summary>
        /// Takes only the employee ID and token; no product or line filter is passed to the
        /// service.
        /// </summary>
        public bool QueryDownloadFiles(out WebULMHostQueryDownloadFilesErrorEnum error, out WebULMHostDownloadFileInfo[] retDownloadFileInfos, long employeeID, byte[] employeeSecurityToken)
        {
            return base.Channel.QueryDownloadFiles(out error, out retDownloadFileInfos, employeeID, employeeSecurityToken);
        }

        /// <summary>
        /// Begin half of the download-file query. It has two arguments plus the callback and state.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryDownloadFiles(long employeeID, byte[] employeeSecurityToken, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryDownloadFiles(employeeID, employeeSecurityToken, callback, asyncState);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryDownloadFiles(out WebULMHostQueryDownloadFilesErrorEnum error, out WebULMHostDownloadFileInfo[] retDownloadFileInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryDownloadFiles(out error, out retDownloadFileInfos, result);
        }

        /// <summary>
        /// Reads only two slots, because QueryDownloadFilesAsync packs a two-element array.
        /// </summary>
        private IAsyncResult OnBeginQueryDownloadFiles(object[] inValues, AsyncCallback callback, object asyncState)
        {
            long employeeID = (long)inValues[0];
            byte[] employeeSecurityToken = (byte[])inValues[1];
            return BeginQueryDownloadFiles(employeeID, employeeSecurityToken, callback, asyncState);
        }

        /// <summary>
        /// Result array: error, download file infos, return value.
        /// </summary>
        private object[] OnEndQueryDownloadFiles(IAsyncResult result)
        {
            WebULMHostQueryDownloadFilesErrorEnum error = GetDefaultValueForInitialization<WebULMHostQueryDownloadFilesErrorEnum>();
            WebULMHostDownloadFileInfo[] retDownloadFileInfos = GetDefaultValueForInitialization<WebULMHostDownloadFileInfo[]>();
            bool retVal = EndQueryDownloadFiles(out error, out retDownloadFileInfos, result);
            // Holds three entries even though the call has only two inputs, because the results
            // carry both out values plus the bool.
            return new object[3] { error, retDownloadFileInfos, retVal };
        }

        /// <summary>
        /// Wraps the completed state in QueryDownloadFilesCompletedEventArgs for subscribers.
        /// </summary>
        private void OnQueryDownloadFilesCompleted(object state)
        {
            if (this.QueryDownloadFilesCompleted != null)
            {
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                this.QueryDownloadFilesCompleted(this, new QueryDownloadFilesCompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryDownloadFilesAsync(long employeeID, byte[] employeeSecurityToken)
        {
            QueryDownloadFilesAsync(employeeID, employeeSecurityToken, null);
        }

        /// <summary>
        /// Same lazy caching as the other Async methods, but with a two-element argument array.
        /// </summary>
        public void QueryDownloadFilesAsync(long employeeID, byte[] employeeSecurityToken, object userState)
        {
            if (onBeginQueryDownloadFilesDelegate == null)
            {
                onBeginQueryDownloadFilesDelegate = OnBeginQueryDownloadFiles;
            }
            if (onEndQueryDownloadFilesDelegate == null)
            {
                onEndQueryDownloadFilesDelegate = OnEndQueryDownloadFiles;
            }
            if (onQueryDownloadFilesCompletedDelegate == null)
            {
                onQueryDownloadFilesCompletedDelegate = OnQueryDownloadFilesCompleted;
            }
            // Employee ID at [0] and token at [1], as OnBeginQueryDownloadFiles expects.
            InvokeAsync(onBeginQueryDownloadFilesDelegate, new object[2] { employeeID, employeeSecurityToken }, onEndQueryDownloadFilesDelegate, onQueryDownloadFilesCompletedDelegate, userState);
        }

        /// <summary>
        /// Takes a user ID and user token rather than employee credentials. The out value is a
        /// single WebULMHostProductDownloadInfo, not an array.
        /// </summary>
        public bool QueryProductDownloadsForProduct(out WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMHostProductDownloadInfo retProductDownloadInfos, long userID, byte[] userSecurityToken, long productID)
        {
            return base.Channel.QueryProductDownloadsForProduct(out error, out retProductDownloadInfos, userID, userSecurityToken, productID);
        }

        /// <summary>
        /// Begin half. The arguments go to the channel in the same user ID, token, product ID
        /// order.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryProductDownloadsForProduct(long userID, byte[] userSecurityToken, long productID, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryProductDownloadsForProduct(userID, userSecurityToken, productID, callback, asyncState);
        }

        /// <summary>
        /// The out retProductDownloadInfos here is a single object, matching the blocking form.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryProductDownloadsForProduct(out WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMHostProductDownloadInfo retProductDownloadInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryProductDownloadsForProduct(out error, out retProductDownloadInfos, result);
        }

        /// <summary>
        /// Unpacks the user ID, token and product ID from the array built in
        /// QueryProductDownloadsForProductAsync.
        /// </summary>
        private IAsyncResult OnBeginQueryProductDownloadsForProduct(object[] inValues, AsyncCallback callback, object asyncState)
        {
            long userID = (long)inValues[0];
            byte[] userSecurityToken = (byte[])inValues[1];
            long productID = (long)inValues[2];
            return BeginQueryProductDownloadsForProduct(userID, userSecurityToken, productID, callback, asyncState);
        }

        /// <summary>
        /// Collects the single info object, the error and the bool into one result array.
        /// </summary>
        private object[] OnEndQueryProductDownloadsForProduct(IAsyncResult result)
        {
            WebULMHostQueryProductDownloadsForProductErrorEnum error = GetDefaultValueForInitialization<WebULMHostQueryProductDownloadsForProductErrorEnum>();
            // default for this reference type is null until EndQueryProductDownloadsForProduct
            // assigns it.
            WebULMHostProductDownloadInfo retProductDownloadInfos = GetDefaultValueForInitialization<WebULMHostProductDownloadInfo>();
            bool retVal = EndQueryProductDownloadsForProduct(out error, out retProductDownloadInfos, result);
            // Order is error, download info, return value.
            return new object[3] { error, retProductDownloadInfos, retVal };
        }

        /// <summary>
        /// Forwards the completed state as QueryProductDownloadsForProductCompletedEventArgs.
        /// </summary>
        private void OnQueryProductDownloadsForProductCompleted(object state)
        {
            if (this.QueryProductDownloadsForProductCompleted != null)
            {
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                this.QueryProductDownloadsForProductCompleted(this, new QueryProductDownloadsForProductCompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryProductDownloadsForProductAsync(long userID, byte[] userSecurityToken, long productID)
        {
            QueryProductDownloadsForProductAsync(userID, userSecurityToken, productID, null);
        }

        /// <summary>
        /// Caches the begin, end and completed delegates, then starts the call.
        /// </summary>
        public void QueryProductDownloadsForProductAsync(long userID, byte[] userSecurityToken, long productID, object userState)
        {
            if (onBeginQueryProductDownloadsForProductDelegate == null)
            {
                onBeginQueryProductDownloadsForProductDelegate = OnBeginQueryProductDownloadsForProduct;
            }
            if (onEndQueryProductDownloadsForProductDelegate == null)
            {
                onEndQueryProductDownloadsForProductDelegate = OnEndQueryProductDownloadsForProduct;
            }
            if (onQueryProductDownloadsForProductCompletedDelegate == null)
            {
                onQueryProductDownloadsForProductCompletedDelegate = OnQueryProductDownloadsForProductCompleted;
            }
            // User ID, token and product ID at positions 0, 1 and 2.
            InvokeAsync(onBeginQueryProductDownloadsForProductDelegate, new object[3] { userID, userSecurityToken, productID }, onEndQueryProductDownloadsForProductDelegate, onQueryProductDownloadsForProductCompletedDelegate, userState);
        }

        /// <summary>
        /// Batch form. It takes several product IDs at once and returns an array of download infos.
        /// The one ID and token are passed through whether they belong to an employee or a user.
        /// </summary>
        public bool QueryProductDownloadsForProduct2(out WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMHostProductDownloadInfo[] retProductDownloadInfos, long employeeOrUserID, byte[] securityToken, long[] productIDs)
        {
            return base.Channel.QueryProductDownloadsForProduct2(out error, out retProductDownloadInfos, employeeOrUserID, securityToken, productIDs);
        }

        /// <summary>
        /// Begin half of the batch query. The productIDs array is passed as is.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryProductDownloadsForProduct2(long employeeOrUserID, byte[] securityToken, long[] productIDs, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryProductDownloadsForProduct2(employeeOrUserID, securityToken, productIDs, callback, asyncState);
        }

        /// <summary>
        /// Returns the batch result as an array, unlike the single-object variant above.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryProductDownloadsForProduct2(out WebULMHostQueryProductDownloadsForProductErrorEnum error, out WebULMHostProductDownloadInfo[] retProductDownloadInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryProductDownloadsForProduct2(out error, out retProductDownloadInfos, result);
        }

        /// <summary>
        /// Unpacks the ID, token and ID array that QueryProductDownloadsForProduct2Async packed.
        /// </summary>
        private IAsyncResult OnBeginQueryProductDownloadsForProduct2(object[] inValues, AsyncCallback callback, object asyncState)
        {
            long employeeOrUserID = (long)inValues[0];
            byte[] securityToken = (byte[])inValues[1];
            // The object[] slot holds a reference to the caller's long[], not a copy, so this is
            // the same array instance that the caller passed in.
            long[] productIDs = (long[])inValues[2];
            return BeginQueryProductDownloadsForProduct2(employeeOrUserID, securityToken, productIDs, callback, asyncState);
        }

        /// <summary>
        /// Packs error, download info array and return value for the completed event.
        /// </summary>
        private object[] OnEndQueryProductDownloadsForProduct2(IAsyncResult result)
        {
            WebULMHostQueryProductDownloadsForProductErrorEnum error = GetDefaultValueForInitialization<WebULMHostQueryProductDownloadsForProductErrorEnum>();
            WebULMHostProductDownloadInfo[] retProductDownloadInfos = GetDefaultValueForInitialization<WebULMHostProductDownloadInfo[]>();
            bool retVal = EndQueryProductDownloadsForProduct2(out error, out retProductDownloadInfos, result);
            // The same three-slot layout as the single-product variant, but slot 1 holds an array
            // here.
            return new object[3] { error, retProductDownloadInfos, retVal };
        }

        /// <summary>
        /// Raises QueryProductDownloadsForProduct2Completed with the packed results when a handler
        /// is attached.
        /// </summary>
        private void OnQueryProductDownloadsForProduct2Completed(object state)
        {
            if (this.QueryProductDownloadsForProduct2Completed != null)
            {
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                this.QueryProductDownloadsForProduct2Completed(this, new QueryProductDownloadsForProduct2CompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryProductDownloadsForProduct2Async(long employeeOrUserID, byte[] securityToken, long[] productIDs)
        {
            QueryProductDownloadsForProduct2Async(employeeOrUserID, securityToken, productIDs, null);
        }

        /// <summary>
        /// Lazily caches the delegates, then hands the batch request to InvokeAsync.
        /// </summary>
        public void QueryProductDownloadsForProduct2Async(long employeeOrUserID, byte[] securityToken, long[] productIDs, object userState)
        {
            if (onBeginQueryProductDownloadsForProduct2Delegate == null)
            {
                onBeginQueryProductDownloadsForProduct2Delegate = OnBeginQueryProductDownloadsForProduct2;
            }
            if (onEndQueryProductDownloadsForProduct2Delegate == null)
            {
                onEndQueryProductDownloadsForProduct2Delegate = OnEndQueryProductDownloadsForProduct2;
            }
            if (onQueryProductDownloadsForProduct2CompletedDelegate == null)
            {
                onQueryProductDownloadsForProduct2CompletedDelegate = OnQueryProductDownloadsForProduct2Completed;
            }
            // Slot 2 carries the long[] of product IDs, read back by the cast in
            // OnBeginQueryProductDownloadsForProduct2.
            InvokeAsync(onBeginQueryProductDownloadsForProduct2Delegate, new object[3] { employeeOrUserID, securityToken, productIDs }, onEndQueryProductDownloadsForProduct2Delegate, onQueryProductDownloadsForProduct2CompletedDelegate, userState);
        }

        /// <summary>
        /// Takes no ID, token or filter. Only the error code and the upgradable product array come
        /// back.
        /// </summary>
        public bool QueryUpgradableProducts(out WebULMHostQueryUpgradableProductsErrorEnum error, out WebULMHostUpgradableProductInfo[] retUpgradableProductInfos)
        {
            return base.Channel.QueryUpgradableProducts(out error, out retUpgradableProductInfos);
        }

        /// <summary>
        /// Begin half with no operation arguments, only the callback and state.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryUpgradableProducts(AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryUpgradableProducts(callback, asyncState);
        }

        /// <summary>
        /// Fills the error and the upgradable product array from the finished call.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryUpgradableProducts(out WebULMHostQueryUpgradableProductsErrorEnum error, out WebULMHostUpgradableProductInfo[] retUpgradableProductInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryUpgradableProducts(out error, out retUpgradableProductInfos, result);
        }

        /// <summary>
        /// inValues is not read, because QueryUpgradableProductsAsync passes null and there is
        /// nothing to unpack.
        /// </summary>
        private IAsyncResult OnBeginQueryUpgradableProducts(object[] inValues, AsyncCallback callback, object asyncState)
        {
            return BeginQueryUpgradableProducts(callback, asyncState);
        }

        /// <summary>
        /// Result array: error, upgradable product infos, return value.
        /// </summary>
        private object[] OnEndQueryUpgradableProducts(IAsyncResult result)
        {
            WebULMHostQueryUpgradableProductsErrorEnum error = GetDefaultValueForInitialization<WebULMHostQueryUpgradableProductsErrorEnum>();
            WebULMHostUpgradableProductInfo[] retUpgradableProductInfos = GetDefaultValueForInitialization<WebULMHostUpgradableProductInfo[]>();
            bool retVal = EndQueryUpgradableProducts(out error, out retUpgradableProductInfos, result);
            // Consumers of QueryUpgradableProductsCompleted see these three entries in this order.
            return new object[3] { error, retUpgradableProductInfos, retVal };
        }

        /// <summary>
        /// Converts the completed state into QueryUpgradableProductsCompletedEventArgs for
        /// subscribers.
        /// </summary>
        private void OnQueryUpgradableProductsCompleted(object state)
        {
            if (this.QueryUpgradableProductsCompleted != null)
            {
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                this.QueryUpgradableProductsCompleted(this, new QueryUpgradableProductsCompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryUpgradableProductsAsync()
        {
            QueryUpgradableProductsAsync(null);
        }

        /// <summary>
        /// Caches the delegates, then starts a call that carries no arguments.
        /// </summary>
        public void QueryUpgradableProductsAsync(object userState)
        {
            if (onBeginQueryUpgradableProductsDelegate == null)
            {
                onBeginQueryUpgradableProductsDelegate = OnBeginQueryUpgradableProducts;
            }
            if (onEndQueryUpgradableProductsDelegate == null)
            {
                onEndQueryUpgradableProductsDelegate = OnEndQueryUpgradableProducts;
            }
            if (onQueryUpgradableProductsCompletedDelegate == null)
            {
                onQueryUpgradableProductsCompletedDelegate = OnQueryUpgradableProductsCompleted;
            }
            // Passes null as inValues, which is safe only because OnBeginQueryUpgradableProducts
            // ignores that parameter.
            InvokeAsync(onBeginQueryUpgradableProductsDelegate, null, onEndQueryUpgradableProductsDelegate, onQueryUpgradableProductsCompletedDelegate, userState);
        }

        /// <summary>
        /// Looks up upgradable products for a single product ID. Its error type is the
        /// ProductCode-named enum, used as it stands.
        /// </summary>
        public bool QueryUpgradableProductsForProduct(out WebULMHostQueryUpgradableProductsForProductCodeErrorEnum error, out WebULMHostUpgradableProductInfo[] retUpgradableProductInfos, long productID)
        {
            return base.Channel.QueryUpgradableProductsForProduct(out error, out retUpgradableProductInfos, productID);
        }

        /// <summary>
        /// Begin half taking only the product ID.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryUpgradableProductsForProduct(long productID, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryUpgradableProductsForProduct(productID, callback, asyncState);
        }

        /// <summary>
        /// Fills the error and the upgradable product array for the call identified by result.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryUpgradableProductsForProduct(out WebULMHostQueryUpgradableProductsForProductCodeErrorEnum error, out WebULMHostUpgradableProductInfo[] retUpgradableProductInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryUpgradableProductsForProduct(out error, out retUpgradableProductInfos, result);
        }

        /// <summary>
        /// Reads the single slot that QueryUpgradableProductsForProductAsync packs.
        /// </summary>
        private IAsyncResult OnBeginQueryUpgradableProductsForProduct(object[] inValues, AsyncCallback callback, object asyncState)
        {
            // Unboxes slot 0 as long, which holds because the Async method boxes a long there.
            long productID = (long)inValues[0];
            return BeginQueryUpgradableProductsForProduct(productID, callback, asyncState);
        }

        /// <summary>
        /// Packs error, upgradable product infos and return value for the completed event.
        /// </summary>
        private object[] OnEndQueryUpgradableProductsForProduct(IAsyncResult result)
        {
            WebULMHostQueryUpgradableProductsForProductCodeErrorEnum error = GetDefaultValueForInitialization<WebULMHostQueryUpgradableProductsForProductCodeErrorEnum>();
            WebULMHostUpgradableProductInfo[] retUpgradableProductInfos = GetDefaultValueForInitialization<WebULMHostUpgradableProductInfo[]>();
            bool retVal = EndQueryUpgradableProductsForProduct(out error, out retUpgradableProductInfos, result);
            return new object[3] { error, retUpgradableProductInfos, retVal };
        }

        /// <summary>
        /// Raises QueryUpgradableProductsForProductCompleted only when it has subscribers.
        /// </summary>
        private void OnQueryUpgradableProductsForProductCompleted(object state)
        {
            if (this.QueryUpgradableProductsForProductCompleted != null)
            {
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                this.QueryUpgradableProductsForProductCompleted(this, new QueryUpgradableProductsForProductCompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryUpgradableProductsForProductAsync(long productID)
        {
            QueryUpgradableProductsForProductAsync(productID, null);
        }

        /// <summary>
        /// Caches the delegates, then schedules the call with a one-element argument array.
        /// </summary>
        public void QueryUpgradableProductsForProductAsync(long productID, object userState)
        {
            if (onBeginQueryUpgradableProductsForProductDelegate == null)
            {
                onBeginQueryUpgradableProductsForProductDelegate = OnBeginQueryUpgradableProductsForProduct;
            }
            if (onEndQueryUpgradableProductsForProductDelegate == null)
            {
                onEndQueryUpgradableProductsForProductDelegate = OnEndQueryUpgradableProductsForProduct;
            }
            if (onQueryUpgradableProductsForProductCompletedDelegate == null)
            {
                onQueryUpgradableProductsForProductCompletedDelegate = OnQueryUpgradableProductsForProductCompleted;
            }
            // One-element array holding the boxed product ID at index 0.
            InvokeAsync(onBeginQueryUpgradableProductsForProductDelegate, new object[1] { productID }, onEndQueryUpgradableProductsForProductDelegate, onQueryUpgradableProductsForProductCompletedDelegate, userState);
        }

        /// <summary>
        /// Keyed by a string product code rather than a numeric ID. It returns upgrade infos and an
        /// error code.
        /// </summary>
        public bool QueryProductUpgradesByParentProductCode(out WebULMHostQueryProductUpgradesByParentProductCodeErrorEnum error, out WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, string productCode)
        {
            return base.Channel.QueryProductUpgradesByParentProductCode(out error, out retProductUpgradeInfos, productCode);
        }

        /// <summary>
        /// Begin half. The product code string goes to the channel unchanged.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryProductUpgradesByParentProductCode(string productCode, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryProductUpgradesByParentProductCode(productCode, callback, asyncState);
        }

        /// <summary>
        /// Fills the error and the upgrade info array from the finished call.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryProductUpgradesByParentProductCode(out WebULMHostQueryProductUpgradesByParentProductCodeErrorEnum error, out WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryProductUpgradesByParentProductCode(out error, out retProductUpgradeInfos, result);
        }

        /// <summary>
        /// Casts slot 0 to string. A null code packs and casts back as null without throwing here.
        /// </summary>
        private IAsyncResult OnBeginQueryProductUpgradesByParentProductCode(object[] inValues, AsyncCallback callback, object asyncState)
        {
            string productCode = (string)inValues[0];
            return BeginQueryProductUpgradesByParentProductCode(productCode, callback, asyncState);
        }

        /// <summary>
        /// Result array: error, upgrade infos, return value.
        /// </summary>
        private object[] OnEndQueryProductUpgradesByParentProductCode(IAsyncResult result)
        {
            WebULMHostQueryProductUpgradesByParentProductCodeErrorEnum error = GetDefaultValueForInitialization<WebULMHostQueryProductUpgradesByParentProductCodeErrorEnum>();
            WebULMHostProductUpgradeInfo[] retProductUpgradeInfos = GetDefaultValueForInitialization<WebULMHostProductUpgradeInfo[]>();
            bool retVal = EndQueryProductUpgradesByParentProductCode(out error, out retProductUpgradeInfos, result);
            // Subscribers to the completed event read these three entries in this order.
            return new object[3] { error, retProductUpgradeInfos, retVal };
        }

        /// <summary>
        /// Wraps the completed state in QueryProductUpgradesByParentProductCodeCompletedEventArgs.
        /// </summary>
        private void OnQueryProductUpgradesByParentProductCodeCompleted(object state)
        {
            if (this.QueryProductUpgradesByParentProductCodeCompleted != null)
            {
                InvokeAsyncCompletedEventArgs invokeAsyncCompletedEventArgs = (InvokeAsyncCompletedEventArgs)state;
                this.QueryProductUpgradesByParentProductCodeCompleted(this, new QueryProductUpgradesByParentProductCodeCompletedEventArgs(invokeAsyncCompletedEventArgs.Results, invokeAsyncCompletedEventArgs.Error, invokeAsyncCompletedEventArgs.Cancelled, invokeAsyncCompletedEventArgs.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState.
        /// </summary>
        public void QueryProductUpgradesByParentProductCodeAsync(string productCode)
        {
            QueryProductUpgradesByParentProductCodeAsync(productCode, null);
        }

        /// <summary>
        /// Caches the delegates, then starts the lookup by product code.
        /// </summary>
        public void QueryProductUpgradesByParentProductCodeAsync(string productCode, object userState)
        {
            if (onBeginQueryProductUpgradesByParentProductCodeDelegate == null)
            {
                onBeginQueryProductUpgradesByParentProductCodeDelegate = OnBeginQueryProductUpgradesByParentProductCode;
            }
            if (onEndQueryProductUpgradesByParentProductCodeDelegate == null)
            {
                onEndQueryProductUpgradesByParentProductCodeDelegate = OnEndQueryProductUpgradesByParentProductCode;
            }
            if (onQueryProductUpgradesByParentProductCodeCompletedDelegate == null)
            {
                onQueryProductUpgradesByParentProductCodeCompletedDelegate = OnQueryProductUpgradesByParentProductCodeCompleted;
            }
            // One-element array holding the product code string at index 0.
            InvokeAsync(onBeginQueryProductUpgradesByParentProductCodeDelegate, new object[1] { productCode }, onEndQueryProductUpgradesByParentProductCodeDelegate, onQueryProductUpgradesByParentProductCodeCompletedDelegate, userState);
        }

        /// <summary>
        /// Looks up upgrades by the numeric ID of an upgradable product. Its out values have the
        /// same shape as the product-code lookup.
        /// </summary>
        public bool QueryProductUpgradesForUpgradableProduct(out WebULMHostQueryProductUpgradesForUpgradableProductErrorEnum error, out WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, long upgradableProductID)
        {
            return base.Channel.QueryProductUpgradesForUpgradableProduct(out error, out retProductUpgradeInfos, upgradableProductID);
        }

        /// <summary>
        /// Begin half taking only the upgradable product ID.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryProductUpgradesForUpgradableProduct(long upgradableProductID, AsyncCallback callback, object asyncState)
        {
            return base.Channel.BeginQueryProductUpgradesForUpgradableProduct(upgradableProductID, callback, asyncState);
        }

        /// <summary>
        /// Fills the error and the upgrade info array from the call identified by result.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryProductUpgradesForUpgradableProduct(out WebULMHostQueryProductUpgradesForUpgradableProductErrorEnum error, out WebULMHostProductUpgradeInfo[] retProductUpgradeInfos, IAsyncResult result)
        {
            return base.Channel.EndQueryProductUpgradesForUpgradableProduct(out error, out retProductUpgradeInfos, result);
        }

        /// <summary>
        /// Unpacks the single-element argument array for the upgradable-product lookup.
        /// </summary>
        private IAsyncResult OnBeginQueryProductUpgradesForUpgradableProduct(object[] inValues, AsyncCallback callback, object asyncState)
        {
            // Slot 0 must hold a boxed long for this unboxing cast to succeed.
            long upgradableProductID = (long)inValues[0];
            return BeginQueryProductUpgradesForUpgradableProduct(upgradableProductID, callback, asyncState);
        }
    }
}
