/*
 * Client-side proxy for the service's product-editing operations: adding upgradable products,
 * download files, product downloads and products; updating download, upgradable-product and
 * product info; and removing product downloads. Operations are offered as blocking calls on
 * base.Channel, as Begin/End pairs that forward to the channel's asynchronous pattern, and as
 * event-based XxxAsync methods. An XxxAsync method boxes its arguments into an object[] and hands
 * it to ClientBase.InvokeAsync with three delegates cached in instance fields. OnBeginXxx unboxes
 * that array by index and calls BeginXxx; OnEndXxx calls EndXxx and boxes the out values and
 * return into a result array; OnXxxCompleted raises the XxxCompleted event with that array. The
 * index order used when packing must match the order used when unpacking.
 */
namespace WebULMConfig.WebULMHost {
    using System;
    
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMHost>, WebULMHost {
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddUpgradableProduct(long employeeID, byte[] employeeSecurityToken, string name, string version, string productCode, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, long productID, System.AsyncCallback callback, object asyncState) {
            // Starts the call on the channel and returns without waiting for the reply. The
            // channel invokes callback when the reply arrives and exposes asyncState on the
            // returned IAsyncResult. In this file the only caller is OnBeginAddUpgradableProduct,
            // which passes the callback and state supplied by InvokeAsync.
            return base.Channel.BeginAddUpgradableProduct(employeeID, employeeSecurityToken, name, version, productCode, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML, productID, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddUpgradableProduct(out WebULMHostAddUpgradableProductErrorEnum error, out long retUpgradableProductID, System.IAsyncResult result) {
            // Must receive the IAsyncResult returned by the matching BeginAddUpgradableProduct. If
            // the reply has not arrived yet, the call blocks. error, retUpgradableProductID and
            // the bool return all come from the service reply.
            return base.Channel.EndAddUpgradableProduct(out error, out retUpgradableProductID, result);
        }
        
        /// <summary>
        /// Adapter matching ClientBase.BeginOperationDelegate. InvokeAsync calls it with the array
        /// built in AddUpgradableProductAsync. Each index read here must name the same argument as
        /// the same position in that array literal, or the values land in the wrong parameters.
        /// </summary>
        private System.IAsyncResult OnBeginAddUpgradableProduct(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Unboxing needs the exact boxed type. A boxed long at index 0 unboxes, but a boxed
            // int placed there would throw InvalidCastException at this line.
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            string name = ((string)(inValues[2]));
            string version = ((string)(inValues[3]));
            string productCode = ((string)(inValues[4]));
            string storeFrontDirectory = ((string)(inValues[5]));
            string storeFrontVersion = ((string)(inValues[6]));
            string installMessage = ((string)(inValues[7]));
            string processestoWatchXML = ((string)(inValues[8]));
            // productID is the tenth and last element (index 9). It follows processestoWatchXML at
            // index 8, matching the argument order of BeginAddUpgradableProduct.
            long productID = ((long)(inValues[9]));
            // callback and asyncState here belong to InvokeAsync, not to the code that called
            // AddUpgradableProductAsync. They are how InvokeAsync learns that the call has
            // finished and then runs OnEndAddUpgradableProduct.
            return this.BeginAddUpgradableProduct(employeeID, employeeSecurityToken, name, version, productCode, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML, productID, callback, asyncState);
        }
        
        /// <summary>
        /// Adapter matching ClientBase.EndOperationDelegate, run by InvokeAsync once the channel
        /// signals completion. If EndAddUpgradableProduct throws, for example on a service fault,
        /// InvokeAsync reports the exception through the completed arguments' Error rather than to
        /// the code that started the call.
        /// </summary>
        private object[] OnEndAddUpgradableProduct(System.IAsyncResult result) {
            WebULMHostAddUpgradableProductErrorEnum error;
            long retUpgradableProductID;
            bool retVal = this.EndAddUpgradableProduct(out error, out retUpgradableProductID, result);
            // Positions are fixed: error at 0, retUpgradableProductID at 1, the bool return at 2.
            // The array reaches AddUpgradableProductCompletedEventArgs unchanged as e.Results, so
            // reordering it shifts every index seen there.
            return new object[] {
                    error,
                    retUpgradableProductID,
                    retVal};
        }
        
        /// <summary>
        /// Runs as the SendOrPostCallback that InvokeAsync posts through the operation's captured
        /// synchronization context. That context is the UI thread when the call began on one. With
        /// no handler attached to AddUpgradableProductCompleted, the results and any error are
        /// dropped without notice.
        /// </summary>
        private void OnAddUpgradableProductCompleted(object state) {
            if ((this.AddUpgradableProductCompleted != null)) {
                // InvokeAsync always passes an InvokeAsyncCompletedEventArgs as the callback
                // state, so this cast matches what it receives.
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                // Copies the result array, the exception, the cancel flag and the caller's
                // userState into the operation-specific event arguments, then raises the event on
                // this client.
                this.AddUpgradableProductCompleted(this, new AddUpgradableProductCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void AddUpgradableProductAsync(long employeeID, byte[] employeeSecurityToken, string name, string version, string productCode, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, long productID) {
            // Uses a null userState. Overlapping calls started through this overload cannot be
            // told apart by UserState in the completed handler.
            this.AddUpgradableProductAsync(employeeID, employeeSecurityToken, name, version, productCode, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML, productID, null);
        }
        
        /// <remarks/>
        public void AddUpgradableProductAsync(long employeeID, byte[] employeeSecurityToken, string name, string version, string productCode, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, long productID, object userState) {
            // The three delegates are created on the first AsyncMethod call and kept in instance
            // fields. Later calls on the same client reuse them rather than allocating new ones,
            // and every call shares them.
            if ((this.onBeginAddUpgradableProductDelegate == null)) {
                this.onBeginAddUpgradableProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddUpgradableProduct);
            }
            if ((this.onEndAddUpgradableProductDelegate == null)) {
                this.onEndAddUpgradableProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddUpgradableProduct);
            }
            if ((this.onAddUpgradableProductCompletedDelegate == null)) {
                this.onAddUpgradableProductCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddUpgradableProductCompleted);
            }
            // Returns at once; the result arrives only through AddUpgradableProductCompleted. The
            // element order in this literal defines the indices that OnBeginAddUpgradableProduct
            // reads: employeeID is at 0, productID at 9.
            base.InvokeAsync(this.onBeginAddUpgradableProductDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        name,
                        version,
                        productCode,
                        storeFrontDirectory,
                        storeFrontVersion,
                        installMessage,
                        processestoWatchXML,
                        productID}, this.onEndAddUpgradableProductDelegate, this.onAddUpgradableProductCompletedDelegate, userState);
        }
        
        /// <remarks/>
        public bool AddDownloadFile(out WebULMHostAddDownloadFileErrorEnum error, out long retDownloadFileID, out System.Guid retDownloadFileGuid, long employeeID, byte[] employeeSecurityToken, string filename, string[] bannerURIs, int bannerDelaySeconds, string description, WebULMHostDownloadFileActionEnum attributes) {
            // Blocks the calling thread until the service replies. Besides the bool return, the
            // reply fills three out values: the error code, the new file's numeric id and its
            // Guid.
            return base.Channel.AddDownloadFile(out error, out retDownloadFileID, out retDownloadFileGuid, employeeID, employeeSecurityToken, filename, bannerURIs, bannerDelaySeconds, description, attributes);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddDownloadFile(long employeeID, byte[] employeeSecurityToken, string filename, string[] bannerURIs, int bannerDelaySeconds, string description, WebULMHostDownloadFileActionEnum attributes, System.AsyncCallback callback, object asyncState) {
            // Non-blocking counterpart of AddDownloadFile. Its out values are collected later by
            // EndAddDownloadFile.
            return base.Channel.BeginAddDownloadFile(employeeID, employeeSecurityToken, filename, bannerURIs, bannerDelaySeconds, description, attributes, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddDownloadFile(out WebULMHostAddDownloadFileErrorEnum error, out long retDownloadFileID, out System.Guid retDownloadFileGuid, System.IAsyncResult result) {
            // The three out values are assigned only when the result is ended here. Pass the
            // IAsyncResult returned by BeginAddDownloadFile.
            return base.Channel.EndAddDownloadFile(out error, out retDownloadFileID, out retDownloadFileGuid, result);
        }
        
        /// <summary>
        /// Unpacks the seven-element array built in AddDownloadFileAsync. bannerURIs is the same
        /// string[] reference the caller passed, not a copy made here.
        /// </summary>
        private System.IAsyncResult OnBeginAddDownloadFile(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            string filename = ((string)(inValues[2]));
            string[] bannerURIs = ((string[])(inValues[3]));
            // Index 4 must hold a boxed int. A long with the same value, such as 5L, would fail to
            // unbox here.
            int bannerDelaySeconds = ((int)(inValues[4]));
            string description = ((string)(inValues[5]));
            // attributes is the last input, at index 6. The array ends here, so callback and
            // asyncState come from InvokeAsync rather than from inValues.
            WebULMHostDownloadFileActionEnum attributes = ((WebULMHostDownloadFileActionEnum)(inValues[6]));
            return this.BeginAddDownloadFile(employeeID, employeeSecurityToken, filename, bannerURIs, bannerDelaySeconds, description, attributes, callback, asyncState);
        }
        
        /// <summary>
        /// Four result slots: error at 0, retDownloadFileID at 1, retDownloadFileGuid at 2 and the
        /// bool return at 3. Compared with the other operations the return value moves to index 3
        /// because of the extra Guid.
        /// </summary>
        private object[] OnEndAddDownloadFile(System.IAsyncResult result) {
            WebULMHostAddDownloadFileErrorEnum error;
            long retDownloadFileID;
            System.Guid retDownloadFileGuid;
            bool retVal = this.EndAddDownloadFile(out error, out retDownloadFileID, out retDownloadFileGuid, result);
            return new object[] {
                    error,
                    retDownloadFileID,
                    retDownloadFileGuid,
                    retVal};
        }
        
        /// <summary>
        /// Skipped when nothing is subscribed to AddDownloadFileCompleted. Otherwise the handler
        /// receives the four-slot result array described above, plus any error.
        /// </summary>
        private void OnAddDownloadFileCompleted(object state) {
            if ((this.AddDownloadFileCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.AddDownloadFileCompleted(this, new AddDownloadFileCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void AddDownloadFileAsync(long employeeID, byte[] employeeSecurityToken, string filename, string[] bannerURIs, int bannerDelaySeconds, string description, WebULMHostDownloadFileActionEnum attributes) {
            // Same as the overload below with a null userState.
            this.AddDownloadFileAsync(employeeID, employeeSecurityToken, filename, bannerURIs, bannerDelaySeconds, description, attributes, null);
        }
        
        /// <remarks/>
        public void AddDownloadFileAsync(long employeeID, byte[] employeeSecurityToken, string filename, string[] bannerURIs, int bannerDelaySeconds, string description, WebULMHostDownloadFileActionEnum attributes, object userState) {
            // Lazily creates and caches the begin, end and completion delegates for this
            // operation, as the other XxxAsync methods do for theirs.
            if ((this.onBeginAddDownloadFileDelegate == null)) {
                this.onBeginAddDownloadFileDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddDownloadFile);
            }
            if ((this.onEndAddDownloadFileDelegate == null)) {
                this.onEndAddDownloadFileDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddDownloadFile);
            }
            if ((this.onAddDownloadFileCompletedDelegate == null)) {
                this.onAddDownloadFileCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddDownloadFileCompleted);
            }
            // Seven boxed values, in the same order as BeginAddDownloadFile's parameters, which
            // OnBeginAddDownloadFile reads back by index.
            base.InvokeAsync(this.onBeginAddDownloadFileDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        filename,
                        bannerURIs,
                        bannerDelaySeconds,
                        description,
                        attributes}, this.onEndAddDownloadFileDelegate, this.onAddDownloadFileCompletedDelegate, userState);
        }

        /// <remarks/>
        public bool AddProductDownload(out WebULMHostAddProductDownloadErrorEnum error, out long retProductDownloadID, long employeeID, byte[] employeeSecurityToken, long productID, System.Guid downloadFileKey) {
            // downloadFileKey is a Guid, the same type that AddDownloadFile returns as
            // retDownloadFileGuid. The call blocks, and it reports the new product-download id
            // through retProductDownloadID.
            return base.Channel.AddProductDownload(out error, out retProductDownloadID, employeeID, employeeSecurityToken, productID, downloadFileKey);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddProductDownload(long employeeID, byte[] employeeSecurityToken, long productID, System.Guid downloadFileKey, System.AsyncCallback callback, object asyncState) {
            // Starts AddProductDownload on the channel. Only the input arguments go in here; the
            // out values come from EndAddProductDownload.
            return base.Channel.BeginAddProductDownload(employeeID, employeeSecurityToken, productID, downloadFileKey, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddProductDownload(out WebULMHostAddProductDownloadErrorEnum error, out long retProductDownloadID, System.IAsyncResult result) {
            // Blocks if the reply is still pending, then fills error and retProductDownloadID.
            return base.Channel.EndAddProductDownload(out error, out retProductDownloadID, result);
        }
        
        /// <summary>
        /// Four inputs: employeeID at 0, the token at 1, productID at 2 and the Guid key at 3. A
        /// boxed Guid unboxes only to Guid, so a string form of the key placed at index 3 would
        /// throw.
        /// </summary>
        private System.IAsyncResult OnBeginAddProductDownload(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productID = ((long)(inValues[2]));
            System.Guid downloadFileKey = ((System.Guid)(inValues[3]));
            return this.BeginAddProductDownload(employeeID, employeeSecurityToken, productID, downloadFileKey, callback, asyncState);
        }
        
        /// <summary>
        /// Result layout matches the other add operations: error at 0, the new id at 1, the bool
        /// return at 2.
        /// </summary>
        private object[] OnEndAddProductDownload(System.IAsyncResult result) {
            WebULMHostAddProductDownloadErrorEnum error;
            long retProductDownloadID;
            bool retVal = this.EndAddProductDownload(out error, out retProductDownloadID, result);
            return new object[] {
                    error,
                    retProductDownloadID,
                    retVal};
        }
        
        /// <summary>
        /// Forwards the completion to AddProductDownloadCompleted handlers, if any, on the posted
        /// context.
        /// </summary>
        private void OnAddProductDownloadCompleted(object state) {
            if ((this.AddProductDownloadCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.AddProductDownloadCompleted(this, new AddProductDownloadCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void AddProductDownloadAsync(long employeeID, byte[] employeeSecurityToken, long productID, System.Guid downloadFileKey) {
            // Delegates to the userState overload, passing null.
            this.AddProductDownloadAsync(employeeID, employeeSecurityToken, productID, downloadFileKey, null);
        }
        
        /// <remarks/>
        public void AddProductDownloadAsync(long employeeID, byte[] employeeSecurityToken, long productID, System.Guid downloadFileKey, object userState) {
            // First-use creation of this operation's delegate trio; the same instances serve every
            // later AddProductDownloadAsync call on this client.
            if ((this.onBeginAddProductDownloadDelegate == null)) {
                this.onBeginAddProductDownloadDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddProductDownload);
            }
            if ((this.onEndAddProductDownloadDelegate == null)) {
                this.onEndAddProductDownloadDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddProductDownload);
            }
            if ((this.onAddProductDownloadCompletedDelegate == null)) {
                this.onAddProductDownloadCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddProductDownloadCompleted);
            }
            // The packed order here must stay in step with the indices read in
            // OnBeginAddProductDownload.
            base.InvokeAsync(this.onBeginAddProductDownloadDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productID,
                        downloadFileKey}, this.onEndAddProductDownloadDelegate, this.onAddProductDownloadCompletedDelegate, userState);
        }

        /// <remarks/>
        public bool AddProduct(out WebULMHostAddProductErrorEnum error, out long retProductID, long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, bool allowStandaloneVM, int maxActivations, string licenseXML, WebULMHostOrderTypeEnum2 orderType, WebULMHostProductFlags flags, string msiProductCode, string msiProductVersion) {
            // Blocking call with twelve inputs after the two out parameters. The service's reply
            // sets error and retProductID along with the bool return.
            return base.Channel.AddProduct(out error, out retProductID, employeeID, employeeSecurityToken, productLineID, name, description, allowStandaloneVM, maxActivations, licenseXML, orderType, flags, msiProductCode, msiProductVersion);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddProduct(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, bool allowStandaloneVM, int maxActivations, string licenseXML, WebULMHostOrderTypeEnum2 orderType, WebULMHostProductFlags flags, string msiProductCode, string msiProductVersion, System.AsyncCallback callback, object asyncState) {
            // Argument order mirrors AddProduct minus the out parameters, followed by the
            // channel's callback and state.
            return base.Channel.BeginAddProduct(employeeID, employeeSecurityToken, productLineID, name, description, allowStandaloneVM, maxActivations, licenseXML, orderType, flags, msiProductCode, msiProductVersion, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddProduct(out WebULMHostAddProductErrorEnum error, out long retProductID, System.IAsyncResult result) {
            // Completes a BeginAddProduct call, filling error and retProductID from the reply.
            return base.Channel.EndAddProduct(out error, out retProductID, result);
        }
        
        /// <summary>
        /// Reads twelve slots, 0 through 11. The mixed value types make index mistakes fail fast:
        /// allowStandaloneVM at 5 must be a boxed bool and maxActivations at 6 a boxed int, so
        /// swapping those two throws InvalidCastException.
        /// </summary>
        private System.IAsyncResult OnBeginAddProduct(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long productLineID = ((long)(inValues[2]));
            string name = ((string)(inValues[3]));
            string description = ((string)(inValues[4]));
            bool allowStandaloneVM = ((bool)(inValues[5]));
            int maxActivations = ((int)(inValues[6]));
            string licenseXML = ((string)(inValues[7]));
            // orderType and flags sit at 8 and 9, between licenseXML at 7 and the two MSI strings
            // at 10 and 11.
            WebULMHostOrderTypeEnum2 orderType = ((WebULMHostOrderTypeEnum2)(inValues[8]));
            WebULMHostProductFlags flags = ((WebULMHostProductFlags)(inValues[9]));
            string msiProductCode = ((string)(inValues[10]));
            string msiProductVersion = ((string)(inValues[11]));
            return this.BeginAddProduct(employeeID, employeeSecurityToken, productLineID, name, description, allowStandaloneVM, maxActivations, licenseXML, orderType, flags, msiProductCode, msiProductVersion, callback, asyncState);
        }
        
        /// <summary>
        /// Produces error at 0, retProductID at 1 and the bool return at 2 for
        /// AddProductCompletedEventArgs.
        /// </summary>
        private object[] OnEndAddProduct(System.IAsyncResult result) {
            WebULMHostAddProductErrorEnum error;
            long retProductID;
            bool retVal = this.EndAddProduct(out error, out retProductID, result);
            return new object[] {
                    error,
                    retProductID,
                    retVal};
        }
        
        /// <summary>
        /// Wraps the InvokeAsync outcome for AddProductCompleted subscribers. Without subscribers
        /// the outcome is discarded.
        /// </summary>
        private void OnAddProductCompleted(object state) {
            if ((this.AddProductCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.AddProductCompleted(this, new AddProductCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void AddProductAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, bool allowStandaloneVM, int maxActivations, string licenseXML, WebULMHostOrderTypeEnum2 orderType, WebULMHostProductFlags flags, string msiProductCode, string msiProductVersion) {
            // Convenience overload; completions carry a null UserState.
            this.AddProductAsync(employeeID, employeeSecurityToken, productLineID, name, description, allowStandaloneVM, maxActivations, licenseXML, orderType, flags, msiProductCode, msiProductVersion, null);
        }
        
        /// <remarks/>
        public void AddProductAsync(long employeeID, byte[] employeeSecurityToken, long productLineID, string name, string description, bool allowStandaloneVM, int maxActivations, string licenseXML, WebULMHostOrderTypeEnum2 orderType, WebULMHostProductFlags flags, string msiProductCode, string msiProductVersion, object userState) {
            // Cached delegate creation; the null checks mean each field is filled once and then
            // reused.
            if ((this.onBeginAddProductDelegate == null)) {
                this.onBeginAddProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginAddProduct);
            }
            if ((this.onEndAddProductDelegate == null)) {
                this.onEndAddProductDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndAddProduct);
            }
            if ((this.onAddProductCompletedDelegate == null)) {
                this.onAddProductCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddProductCompleted);
            }
            // Twelve values packed in parameter order, with employeeID first and msiProductVersion
            // last at index 11.
            base.InvokeAsync(this.onBeginAddProductDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productLineID,
                        name,
                        description,
                        allowStandaloneVM,
                        maxActivations,
                        licenseXML,
                        orderType,
                        flags,
                        msiProductCode,
                        msiProductVersion}, this.onEndAddProductDelegate, this.onAddProductCompletedDelegate, userState);
        }

        
        /// <remarks/>
        public bool UpdateProductDownloadInfo(out WebULMHostUpdateProductDownloadInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, long downloadID, long downloadFileID) {
            // Unlike the add operations, this one yields no new id: only the error code out value
            // and the bool return come back.
            return base.Channel.UpdateProductDownloadInfo(out error, employeeID, employeeSecurityToken, downloadID, downloadFileID);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateProductDownloadInfo(long employeeID, byte[] employeeSecurityToken, long downloadID, long downloadFileID, System.AsyncCallback callback, object asyncState) {
            // Starts the update without blocking.
            return base.Channel.BeginUpdateProductDownloadInfo(employeeID, employeeSecurityToken, downloadID, downloadFileID, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateProductDownloadInfo(out WebULMHostUpdateProductDownloadInfoErrorEnum error, System.IAsyncResult result) {
            // Fills only error, since this operation has no other out value.
            return base.Channel.EndUpdateProductDownloadInfo(out error, result);
        }
        
        /// <summary>
        /// Four inputs: downloadID at 2 and downloadFileID at 3. Both are longs, so swapping them
        /// would not throw; the two values would simply reach the service in each other's places.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateProductDownloadInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long downloadID = ((long)(inValues[2]));
            long downloadFileID = ((long)(inValues[3]));
            return this.BeginUpdateProductDownloadInfo(employeeID, employeeSecurityToken, downloadID, downloadFileID, callback, asyncState);
        }
        
        /// <summary>
        /// Two result slots only: error at 0 and the bool return at 1.
        /// </summary>
        private object[] OnEndUpdateProductDownloadInfo(System.IAsyncResult result) {
            WebULMHostUpdateProductDownloadInfoErrorEnum error;
            bool retVal = this.EndUpdateProductDownloadInfo(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises UpdateProductDownloadInfoCompleted with the two-slot result array when a handler
        /// is attached.
        /// </summary>
        private void OnUpdateProductDownloadInfoCompleted(object state) {
            if ((this.UpdateProductDownloadInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.UpdateProductDownloadInfoCompleted(this, new UpdateProductDownloadInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void UpdateProductDownloadInfoAsync(long employeeID, byte[] employeeSecurityToken, long downloadID, long downloadFileID) {
            // Passes null as userState.
            this.UpdateProductDownloadInfoAsync(employeeID, employeeSecurityToken, downloadID, downloadFileID, null);
        }
        
        /// <remarks/>
        public void UpdateProductDownloadInfoAsync(long employeeID, byte[] employeeSecurityToken, long downloadID, long downloadFileID, object userState) {
            // Builds the three delegates on first use and keeps them for reuse.
            if ((this.onBeginUpdateProductDownloadInfoDelegate == null)) {
                this.onBeginUpdateProductDownloadInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateProductDownloadInfo);
            }
            if ((this.onEndUpdateProductDownloadInfoDelegate == null)) {
                this.onEndUpdateProductDownloadInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndUpdateProductDownloadInfo);
            }
            if ((this.onUpdateProductDownloadInfoCompletedDelegate == null)) {
                this.onUpdateProductDownloadInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateProductDownloadInfoCompleted);
            }
            // Packs the four inputs in the order OnBeginUpdateProductDownloadInfo expects.
            base.InvokeAsync(this.onBeginUpdateProductDownloadInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        downloadID,
                        downloadFileID}, this.onEndUpdateProductDownloadInfoDelegate, this.onUpdateProductDownloadInfoCompletedDelegate, userState);
        }

        /// <remarks/>
        public bool UpdateUpgradableProductInfo(out WebULMHostUpdateUpgradableProductInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, long upgradableProductID, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML) {
            // Blocking update of the upgradable product's store-front directory and version,
            // install message and XML process list, identified by upgradableProductID. Returns the
            // bool and sets error.
            return base.Channel.UpdateUpgradableProductInfo(out error, employeeID, employeeSecurityToken, upgradableProductID, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateUpgradableProductInfo(long employeeID, byte[] employeeSecurityToken, long upgradableProductID, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, System.AsyncCallback callback, object asyncState) {
            // Same inputs as the blocking form, followed by the channel's callback and state.
            return base.Channel.BeginUpdateUpgradableProductInfo(employeeID, employeeSecurityToken, upgradableProductID, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateUpgradableProductInfo(out WebULMHostUpdateUpgradableProductInfoErrorEnum error, System.IAsyncResult result) {
            // Finishes the call; error is the only out value.
            return base.Channel.EndUpdateUpgradableProductInfo(out error, result);
        }
        
        /// <summary>
        /// Seven inputs. After the long id at index 2, indices 3 to 6 are all strings, so
        /// reordering them gives no cast error and just sends the wrong text to each field.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateUpgradableProductInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long upgradableProductID = ((long)(inValues[2]));
            string storeFrontDirectory = ((string)(inValues[3]));
            string storeFrontVersion = ((string)(inValues[4]));
            string installMessage = ((string)(inValues[5]));
            string processestoWatchXML = ((string)(inValues[6]));
            return this.BeginUpdateUpgradableProductInfo(employeeID, employeeSecurityToken, upgradableProductID, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML, callback, asyncState);
        }
        
        /// <summary>
        /// Result array: error at 0, bool return at 1.
        /// </summary>
        private object[] OnEndUpdateUpgradableProductInfo(System.IAsyncResult result) {
            WebULMHostUpdateUpgradableProductInfoErrorEnum error;
            bool retVal = this.EndUpdateUpgradableProductInfo(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Dispatches the completion to UpdateUpgradableProductInfoCompleted subscribers, if any.
        /// </summary>
        private void OnUpdateUpgradableProductInfoCompleted(object state) {
            if ((this.UpdateUpgradableProductInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.UpdateUpgradableProductInfoCompleted(this, new UpdateUpgradableProductInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void UpdateUpgradableProductInfoAsync(long employeeID, byte[] employeeSecurityToken, long upgradableProductID, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML) {
            // Null userState variant.
            this.UpdateUpgradableProductInfoAsync(employeeID, employeeSecurityToken, upgradableProductID, storeFrontDirectory, storeFrontVersion, installMessage, processestoWatchXML, null);
        }
        
        /// <remarks/>
        public void UpdateUpgradableProductInfoAsync(long employeeID, byte[] employeeSecurityToken, long upgradableProductID, string storeFrontDirectory, string storeFrontVersion, string installMessage, string processestoWatchXML, object userState) {
            // Instance-level caching of this operation's delegates, created on the first call.
            if ((this.onBeginUpdateUpgradableProductInfoDelegate == null)) {
                this.onBeginUpdateUpgradableProductInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateUpgradableProductInfo);
            }
            if ((this.onEndUpdateUpgradableProductInfoDelegate == null)) {
                this.onEndUpdateUpgradableProductInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndUpdateUpgradableProductInfo);
            }
            if ((this.onUpdateUpgradableProductInfoCompletedDelegate == null)) {
                this.onUpdateUpgradableProductInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateUpgradableProductInfoCompleted);
            }
            // The order of the seven values here is what OnBeginUpdateUpgradableProductInfo reads
            // by index.
            base.InvokeAsync(this.onBeginUpdateUpgradableProductInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        upgradableProductID,
                        storeFrontDirectory,
                        storeFrontVersion,
                        installMessage,
                        processestoWatchXML}, this.onEndUpdateUpgradableProductInfoDelegate, this.onUpdateUpgradableProductInfoCompletedDelegate, userState);
        }

        /// <remarks/>
        public bool UpdateProductInfo(out WebULMHostUpdateProductInfoErrorEnum error, long employeeID, byte[] employeeSecurityToken, WebULMHostProductInfo2 productInfo, string newLicenseXML) {
            // Sends a whole WebULMHostProductInfo2 object together with newLicenseXML. Blocks
            // until the reply sets error and the bool return.
            return base.Channel.UpdateProductInfo(out error, employeeID, employeeSecurityToken, productInfo, newLicenseXML);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateProductInfo(long employeeID, byte[] employeeSecurityToken, WebULMHostProductInfo2 productInfo, string newLicenseXML, System.AsyncCallback callback, object asyncState) {
            // Begins the product-info update; the productInfo reference is handed straight to the
            // channel.
            return base.Channel.BeginUpdateProductInfo(employeeID, employeeSecurityToken, productInfo, newLicenseXML, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateProductInfo(out WebULMHostUpdateProductInfoErrorEnum error, System.IAsyncResult result) {
            // Completes the update and assigns error.
            return base.Channel.EndUpdateProductInfo(out error, result);
        }
        
        /// <summary>
        /// Index 2 must hold a WebULMHostProductInfo2 or null. A null reference passes the cast
        /// unchanged, while an object of another type throws.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateProductInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            WebULMHostProductInfo2 productInfo = ((WebULMHostProductInfo2)(inValues[2]));
            string newLicenseXML = ((string)(inValues[3]));
            return this.BeginUpdateProductInfo(employeeID, employeeSecurityToken, productInfo, newLicenseXML, callback, asyncState);
        }
        
        /// <summary>
        /// Two slots: error at 0, bool return at 1.
        /// </summary>
        private object[] OnEndUpdateProductInfo(System.IAsyncResult result) {
            WebULMHostUpdateProductInfoErrorEnum error;
            bool retVal = this.EndUpdateProductInfo(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Raises UpdateProductInfoCompleted with the InvokeAsync outcome when a handler is
        /// present.
        /// </summary>
        private void OnUpdateProductInfoCompleted(object state) {
            if ((this.UpdateProductInfoCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.UpdateProductInfoCompleted(this, new UpdateProductInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void UpdateProductInfoAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostProductInfo2 productInfo, string newLicenseXML) {
            // Starts the update with no userState.
            this.UpdateProductInfoAsync(employeeID, employeeSecurityToken, productInfo, newLicenseXML, null);
        }
        
        /// <remarks/>
        public void UpdateProductInfoAsync(long employeeID, byte[] employeeSecurityToken, WebULMHostProductInfo2 productInfo, string newLicenseXML, object userState) {
            // Lazily creates and stores the delegate trio for UpdateProductInfo.
            if ((this.onBeginUpdateProductInfoDelegate == null)) {
                this.onBeginUpdateProductInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.BeginOperationDelegate(this.OnBeginUpdateProductInfo);
            }
            if ((this.onEndUpdateProductInfoDelegate == null)) {
                this.onEndUpdateProductInfoDelegate = new System.ServiceModel.ClientBase<WebULMHost>.EndOperationDelegate(this.OnEndUpdateProductInfo);
            }
            if ((this.onUpdateProductInfoCompletedDelegate == null)) {
                this.onUpdateProductInfoCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnUpdateProductInfoCompleted);
            }
            // Four elements in the order OnBeginUpdateProductInfo unpacks them.
            base.InvokeAsync(this.onBeginUpdateProductInfoDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        productInfo,
                        newLicenseXML}, this.onEndUpdateProductInfoDelegate, this.onUpdateProductInfoCompletedDelegate, userState);
        }

        /// <remarks/>
        public bool RemoveProductDownload(out WebULMHostRemoveProductDownloadErrorEnum error, long employeeID, byte[] employeeSecurityToken, long downloadID) {
            // Blocking removal of a product download by downloadID. Sets error and returns the
            // bool from the reply.
            return base.Channel.RemoveProductDownload(out error, employeeID, employeeSecurityToken, downloadID);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginRemoveProductDownload(long employeeID, byte[] employeeSecurityToken, long downloadID, System.AsyncCallback callback, object asyncState) {
            // Begins the removal and returns immediately.
            return base.Channel.BeginRemoveProductDownload(employeeID, employeeSecurityToken, downloadID, callback, asyncState);
        }
        
        /// <remarks/>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndRemoveProductDownload(out WebULMHostRemoveProductDownloadErrorEnum error, System.IAsyncResult result) {
            // Completes the removal; error is the only out value.
            return base.Channel.EndRemoveProductDownload(out error, result);
        }
        
        /// <summary>
        /// Three inputs: employeeID at 0, the token at 1 and downloadID at 2.
        /// </summary>
        private System.IAsyncResult OnBeginRemoveProductDownload(object[] inValues, System.AsyncCallback callback, object asyncState) {
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long downloadID = ((long)(inValues[2]));
            return this.BeginRemoveProductDownload(employeeID, employeeSecurityToken, downloadID, callback, asyncState);
        }
        
        /// <summary>
        /// Returns error at 0 and the bool return at 1.
        /// </summary>
        private object[] OnEndRemoveProductDownload(System.IAsyncResult result) {
            WebULMHostRemoveProductDownloadErrorEnum error;
            bool retVal = this.EndRemoveProductDownload(out error, result);
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Hands the outcome to RemoveProductDownloadCompleted subscribers, or drops it when there
        /// are none.
        /// </summary>
        private void OnRemoveProductDownloadCompleted(object state) {
            if ((this.RemoveProductDownloadCompleted != null)) {
                System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs e = ((System.ServiceModel.ClientBase<WebULMHost>.InvokeAsyncCompletedEventArgs)(state));
                this.RemoveProductDownloadCompleted(this, new RemoveProductDownloadCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <remarks/>
        public void RemoveProductDownloadAsync(long employeeID, byte[] employeeSecurityToken, long downloadID) {
            // Calls the overload that takes a userState, with null, so completions from this entry
            // point carry no UserState.
            this.RemoveProductDownloadAsync(employeeID, employeeSecurityToken, downloadID, null);
        }
    }
}
