using System;
using System.Threading;
using System.ServiceModel;
using System.ComponentModel;
using System.CodeDom.Compiler;
using System.ServiceModel.Channels;

namespace WebULMConfig.WebULMHost {
    /// <summary>
    /// Communication with the WebULM web site.
    /// </summary>
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndEnumerateHelpAssets(out byte[] retAvailableHelpAssetsBytes, System.IAsyncResult result) {
            // An exception from the channel, such as a fault or a timeout, propagates from here.
            // In the event-based path, InvokeAsync catches it and reports it through the Error
            // property of the completed args.
            return base.Channel.EndEnumerateHelpAssets(out retAvailableHelpAssetsBytes, result);
        }
        
        private System.IAsyncResult OnBeginEnumerateHelpAssets(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // The object array holds the arguments in the order they were packed in
            // EnumerateHelpAssetsAsync. Index 0 is the type, and the unboxing cast requires
            // exactly that enum type.
            WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum type = ((WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum)(inValues[0]));
            return this.BeginEnumerateHelpAssets(type, callback, asyncState);
        }
        
        private object[] OnEndEnumerateHelpAssets(System.IAsyncResult result) {
            // The out parameter must be definitely assigned before the call can compile. The
            // default value is null for the array, and the End call overwrites it.
            byte[] retAvailableHelpAssetsBytes = base.GetDefaultValueForInitialization<byte[]>();
            bool resultT = this.EndEnumerateHelpAssets(out retAvailableHelpAssetsBytes, result);
            // Results in the order 0 asset bytes, 1 Boolean result.
            // EnumerateHelpAssetsCompletedEventArgs indexes these in this order.
            return new object[] {
                    retAvailableHelpAssetsBytes,
                    resultT};
        }
        
        /// <summary>
        /// Runs through the SynchronizationContext captured by InvokeAsync, so in WPF the handler
        /// runs on the thread that started the call. The null check lets a call complete silently
        /// when nobody has subscribed.
        /// </summary>
        private void OnEnumerateHelpAssetsCompleted(object state) {
            if ((this.enumerateHelpAssetsCompleted != null)) {
                // state is the InvokeAsyncCompletedEventArgs built by ClientBase. When the call
                // failed, e.Error is set and reading the results from the typed args throws
                // instead of returning them.
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.enumerateHelpAssetsCompleted(this, new EnumerateHelpAssetsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Enumerate available help assets.
        /// </summary>
        public void EnumerateHelpAssetsAsync(WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum type) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.EnumerateHelpAssetsAsync(type, null);
        }
        
        /// <summary>
        /// Enumerate available help assets.
        /// </summary>
        public void EnumerateHelpAssetsAsync(WebULMConfig.WebULMHost.WebULMHostEnumerateHelpTypesEnum type, object userState) {
            // The three delegates are created once per client and reused by later calls. The lazy
            // check is not locked, so two threads racing here can only build duplicate but
            // equivalent delegates.
            if ((this.onBeginEnumerateHelpAssetsDelegate == null)) {
                this.onBeginEnumerateHelpAssetsDelegate = new BeginOperationDelegate(this.OnBeginEnumerateHelpAssets);
            }
            if ((this.onEndEnumerateHelpAssetsDelegate == null)) {
                this.onEndEnumerateHelpAssetsDelegate = new EndOperationDelegate(this.OnEndEnumerateHelpAssets);
            }
            if ((this.onEnumerateHelpAssetsCompletedDelegate == null)) {
                this.onEnumerateHelpAssetsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnEnumerateHelpAssetsCompleted);
            }
            // The arguments are boxed into an array that the begin adapter unpacks by index.
            // userState is passed through to the completed event and may be null. When several
            // calls are in flight at once, userState is the only way to tell their completions
            // apart.
            base.InvokeAsync(this.onBeginEnumerateHelpAssetsDelegate, new object[] {
                        type}, this.onEndEnumerateHelpAssetsDelegate, this.onEnumerateHelpAssetsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        public  bool AddDownloadEvent(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum type, long speed) {
            // This blocks until the service responds. error carries the failure reason when false
            // is returned.
            return base.Channel.AddDownloadEvent(out error, userID, userSecurityToken, orderKey, downloadFileKey, type, speed);
        }
        
        /// <summary>
        /// Add a user's download event.
        /// </summary>
        /// <param name="type">
        ///  Type of download.</param>
        /// <param name="speed">
        ///  Download speed in bits per second (net).</param>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginAddDownloadEvent(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum type, long speed, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddDownloadEvent(userID, userSecurityToken, orderKey, downloadFileKey, type, speed, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndAddDownloadEvent(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, System.IAsyncResult result) {
            // The result must be the one returned by BeginAddDownloadEvent on this channel.
            return base.Channel.EndAddDownloadEvent(out error, result);
        }
        
        private System.IAsyncResult OnBeginAddDownloadEvent(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Indexes 0 through 5 must match the packing order in AddDownloadEventAsync. userID
            // and speed are boxed longs, so unboxing them as int would throw.
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string orderKey = ((string)(inValues[2]));
            System.Guid downloadFileKey = ((System.Guid)(inValues[3]));
            WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum type = ((WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum)(inValues[4]));
            long speed = ((long)(inValues[5]));
            return this.BeginAddDownloadEvent(userID, userSecurityToken, orderKey, downloadFileKey, type, speed, callback, asyncState);
        }
        
        private object[] OnEndAddDownloadEvent(System.IAsyncResult result) {
            // A placeholder default so the out variable is assigned. For an enum this is the zero
            // value, and End replaces it.
            WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum>();
            bool resultT = this.EndAddDownloadEvent(out error, result);
            // Results in the order 0 error, 1 Boolean result. Note that here the error comes
            // first, unlike EnumerateHelpAssets, where the bytes come first.
            return new object[] {
                    error,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the outcome, including
        /// any error, is dropped.
        /// </summary>
        private void OnAddDownloadEventCompleted(object state) {
            if ((this.addDownloadEventCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.addDownloadEventCompleted(this, new AddDownloadEventCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Add a user's download event.
        /// </summary>
        /// <param name="type">
        ///  Type of download.</param>
        /// <param name="speed">
        ///  Download speed in bits per second (net).</param>
        public void AddDownloadEventAsync(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum type, long speed) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.AddDownloadEventAsync(userID, userSecurityToken, orderKey, downloadFileKey, type, speed, null);
        }
        
        /// <summary>
        /// Add a user's download event.
        /// </summary>
        /// <param name="type">
        ///  Type of download.</param>
        /// <param name="speed">
        ///  Download speed in bits per second (net).</param>
        public void AddDownloadEventAsync(long userID, byte[] userSecurityToken, string orderKey, System.Guid downloadFileKey, WebULMConfig.WebULMHost.WebULMHostDownloadEventTypesEnum type, long speed, object userState) {
            // Cached on first use, with the same lazy, unlocked pattern as the other operations.
            if ((this.onBeginAddDownloadEventDelegate == null)) {
                this.onBeginAddDownloadEventDelegate = new BeginOperationDelegate(this.OnBeginAddDownloadEvent);
            }
            if ((this.onEndAddDownloadEventDelegate == null)) {
                this.onEndAddDownloadEventDelegate = new EndOperationDelegate(this.OnEndAddDownloadEvent);
            }
            if ((this.onAddDownloadEventCompletedDelegate == null)) {
                this.onAddDownloadEventCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnAddDownloadEventCompleted);
            }
            // The packing order here defines the indexes used in OnBeginAddDownloadEvent: 0 is
            // userID, 1 the token, 2 orderKey, 3 downloadFileKey, 4 type, and 5 speed.
            base.InvokeAsync(this.onBeginAddDownloadEventDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        orderKey,
                        downloadFileKey,
                        type,
                        speed}, this.onEndAddDownloadEventDelegate, this.onAddDownloadEventCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        public  bool QueryDownloadEvents(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadEventInfo[] retDownloadEvents, long employeeID, byte[] employeeSecurityToken, long orderID) {
            // This blocks until the service responds. retDownloadEvents is only meaningful when
            // true is returned.
            return base.Channel.QueryDownloadEvents(out error, out retDownloadEvents, employeeID, employeeSecurityToken, orderID);
        }
        
        /// <summary>
        /// Employee: Query download events.
        /// <para>
        /// Retrieves download events for the specified order ID in descending order.
        /// </para>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginQueryDownloadEvents(long employeeID, byte[] employeeSecurityToken, long orderID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryDownloadEvents(employeeID, employeeSecurityToken, orderID, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndQueryDownloadEvents(out WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostDownloadEventInfo[] retDownloadEvents, System.IAsyncResult result) {
            // The result must be the one returned by BeginQueryDownloadEvents on this channel.
            return base.Channel.EndQueryDownloadEvents(out error, out retDownloadEvents, result);
        }
        
        private System.IAsyncResult OnBeginQueryDownloadEvents(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Indexes must match QueryDownloadEventsAsync: 0 is the employee ID, 1 the token, and
            // 2 the order ID.
            long employeeID = ((long)(inValues[0]));
            byte[] employeeSecurityToken = ((byte[])(inValues[1]));
            long orderID = ((long)(inValues[2]));
            return this.BeginQueryDownloadEvents(employeeID, employeeSecurityToken, orderID, callback, asyncState);
        }
        
        private object[] OnEndQueryDownloadEvents(System.IAsyncResult result) {
            // Both outputs start at their defaults: the zero value for the enum and null for the
            // array. The End call overwrites both before they are packed.
            WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostDownloadEventErrorEnum>();
            WebULMConfig.WebULMHost.WebULMHostDownloadEventInfo[] retDownloadEvents = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostDownloadEventInfo[]>();
            bool resultT = this.EndQueryDownloadEvents(out error, out retDownloadEvents, result);
            // Results in the order 0 error, 1 events, 2 Boolean result.
            // QueryDownloadEventsCompletedEventArgs must index these the same way.
            return new object[] {
                    error,
                    retDownloadEvents,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the outcome, including
        /// any error, is dropped.
        /// </summary>
        private void OnQueryDownloadEventsCompleted(object state) {
            if ((this.queryDownloadEventsCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.queryDownloadEventsCompleted(this, new QueryDownloadEventsCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Employee: Query download events.
        /// <para>
        /// Retrieves download events for the specified order ID in descending order.
        /// </para>
        /// </summary>
        public void QueryDownloadEventsAsync(long employeeID, byte[] employeeSecurityToken, long orderID) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.QueryDownloadEventsAsync(employeeID, employeeSecurityToken, orderID, null);
        }
        
        /// <summary>
        /// Employee: Query download events.
        /// <para>
        /// Retrieves download events for the specified order ID in descending order.
        /// </para>
        /// </summary>
        public void QueryDownloadEventsAsync(long employeeID, byte[] employeeSecurityToken, long orderID, object userState) {
            // Cached on first use and reused by later calls.
            if ((this.onBeginQueryDownloadEventsDelegate == null)) {
                this.onBeginQueryDownloadEventsDelegate = new BeginOperationDelegate(this.OnBeginQueryDownloadEvents);
            }
            if ((this.onEndQueryDownloadEventsDelegate == null)) {
                this.onEndQueryDownloadEventsDelegate = new EndOperationDelegate(this.OnEndQueryDownloadEvents);
            }
            if ((this.onQueryDownloadEventsCompletedDelegate == null)) {
                this.onQueryDownloadEventsCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnQueryDownloadEventsCompleted);
            }
            // The packing order, 0 employeeID, 1 token, 2 orderID, must match
            // OnBeginQueryDownloadEvents.
            base.InvokeAsync(this.onBeginQueryDownloadEventsDelegate, new object[] {
                        employeeID,
                        employeeSecurityToken,
                        orderID}, this.onEndQueryDownloadEventsDelegate, this.onQueryDownloadEventsCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        public  bool GetPluginAppInfos(out WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] retPluginInfos, out int notify, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] localPluginInfos, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum filter, string userEmail) {
            // This blocks until the service responds. notify is only meaningful when true is
            // returned.
            return base.Channel.GetPluginAppInfos(out retPluginInfos, out notify, localPluginInfos, filter, userEmail);
        }
        
        /// <summary>
        /// Get the basic plugin app informations for the desktop application.
        /// </summary>
        /// <param name="localPluginInfos">
        ///  Local client plugin information (may be null).</param>
        /// <param name="filter">
        ///  Filter retrieved results.</param>
        /// <param name="userEmail">
        ///  User's email address (may be null).</param>
        /// <param name="retPluginInfos">
        ///  Retrieved plugin informations.</param>
        /// <param name="notify">
        ///  Notify user based on local vs. remote information results.</param>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginGetPluginAppInfos(WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] localPluginInfos, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum filter, string userEmail, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetPluginAppInfos(localPluginInfos, filter, userEmail, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndGetPluginAppInfos(out WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] retPluginInfos, out int notify, System.IAsyncResult result) {
            // The result must be the one returned by BeginGetPluginAppInfos on this channel.
            return base.Channel.EndGetPluginAppInfos(out retPluginInfos, out notify, result);
        }
        
        private System.IAsyncResult OnBeginGetPluginAppInfos(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Indexes must match GetPluginAppInfosAsync: 0 is the local infos, 1 the filter, and 2
            // the email. A null at 0 or 2 passes through unchanged, because a reference cast of
            // null yields null.
            WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] localPluginInfos = ((WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[])(inValues[0]));
            WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum filter = ((WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum)(inValues[1]));
            string userEmail = ((string)(inValues[2]));
            return this.BeginGetPluginAppInfos(localPluginInfos, filter, userEmail, callback, asyncState);
        }
        
        private object[] OnEndGetPluginAppInfos(System.IAsyncResult result) {
            WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] retPluginInfos = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[]>();
            // notify starts at 0 only to satisfy definite assignment. The service's value replaces
            // it.
            int notify = base.GetDefaultValueForInitialization<int>();
            bool resultT = this.EndGetPluginAppInfos(out retPluginInfos, out notify, result);
            // Results in the order 0 plugin infos, 1 notify as a boxed int, 2 Boolean result. The
            // event args unbox notify from index 1, so a type change here must be matched there.
            return new object[] {
                    retPluginInfos,
                    notify,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the outcome, including
        /// any error, is dropped.
        /// </summary>
        private void OnGetPluginAppInfosCompleted(object state) {
            if ((this.getPluginAppInfosCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.getPluginAppInfosCompleted(this, new GetPluginAppInfosCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Get the basic plugin app informations for the desktop application.
        /// </summary>
        /// <param name="localPluginInfos">
        ///  Local client plugin information (may be null).</param>
        /// <param name="filter">
        ///  Filter retrieved results.</param>
        /// <param name="userEmail">
        ///  User's email address (may be null).</param>
        public void GetPluginAppInfosAsync(WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] localPluginInfos, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum filter, string userEmail) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.GetPluginAppInfosAsync(localPluginInfos, filter, userEmail, null);
        }
        
        /// <summary>
        /// Get the basic plugin app informations for the desktop application.
        /// </summary>
        /// <param name="localPluginInfos">
        ///  Local client plugin information (may be null).</param>
        /// <param name="filter">
        ///  Filter retrieved results.</param>
        /// <param name="userEmail">
        ///  User's email address (may be null).</param>
        public void GetPluginAppInfosAsync(WebULMConfig.WebULMHost.WebULMHostPluginAppInfo[] localPluginInfos, WebULMConfig.WebULMHost.WebULMHostPluginAppInfo.TypeEnum filter, string userEmail, object userState) {
            // Cached on first use and reused by later calls.
            if ((this.onBeginGetPluginAppInfosDelegate == null)) {
                this.onBeginGetPluginAppInfosDelegate = new BeginOperationDelegate(this.OnBeginGetPluginAppInfos);
            }
            if ((this.onEndGetPluginAppInfosDelegate == null)) {
                this.onEndGetPluginAppInfosDelegate = new EndOperationDelegate(this.OnEndGetPluginAppInfos);
            }
            if ((this.onGetPluginAppInfosCompletedDelegate == null)) {
                this.onGetPluginAppInfosCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetPluginAppInfosCompleted);
            }
            // The packing order, 0 localPluginInfos, 1 filter, 2 userEmail, must match
            // OnBeginGetPluginAppInfos. Null entries are allowed and kept.
            base.InvokeAsync(this.onBeginGetPluginAppInfosDelegate, new object[] {
                        localPluginInfos,
                        filter,
                        userEmail}, this.onEndGetPluginAppInfosDelegate, this.onGetPluginAppInfosCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  If true is returned, be sure to check the error code.</returns>
        /// </summary>
        public  bool CheckComponentVersion(out WebULMConfig.WebULMHost.WebULMHostCheckComponentVersionErrorEnum error, out System.Version retLatestVersion, out string retDownloadURI, long userID, byte[] userSecurityToken, string componentName, System.Version componentVersion) {
            // A true return does not mean the component is current. The caller must still inspect
            // error, and retLatestVersion and retDownloadURI may be null when nothing newer is
            // offered.
            return base.Channel.CheckComponentVersion(out error, out retLatestVersion, out retDownloadURI, userID, userSecurityToken, componentName, componentVersion);
        }
        
        /// <summary>
        /// Check a user's component version to make sure they have the latest updates.
        /// <para>
        /// The component name is a fully qualified type name. The format should be domain
        /// reversed.
        /// </para>
        /// </summary>
        /// <param name="userID">
        ///  User ID in the database.</param>
        /// <param name="userSecurityToken">
        ///  Security token.</param>
        /// <param name="componentName">
        ///  Fully qualified component name.</param>
        /// <param name="componentVersion">
        ///  Current component version.</param>
        /// <param name="error">
        ///  Error code.</param>
        /// <param name="retLatestVersion">
        ///  Returned latest version if available.</param>
        /// <param name="retDownloadURI">
        ///  Returned download URI if available.</param>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginCheckComponentVersion(long userID, byte[] userSecurityToken, string componentName, System.Version componentVersion, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginCheckComponentVersion(userID, userSecurityToken, componentName, componentVersion, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  If true is returned, be sure to check the error code.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndCheckComponentVersion(out WebULMConfig.WebULMHost.WebULMHostCheckComponentVersionErrorEnum error, out System.Version retLatestVersion, out string retDownloadURI, System.IAsyncResult result) {
            // As with the blocking form, check error even when true is returned. This call must
            // receive the IAsyncResult from BeginCheckComponentVersion.
            return base.Channel.EndCheckComponentVersion(out error, out retLatestVersion, out retDownloadURI, result);
        }
        
        private System.IAsyncResult OnBeginCheckComponentVersion(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Indexes must match CheckComponentVersionAsync. componentVersion at index 3 is a
            // reference type, so a null casts through without error.
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            string componentName = ((string)(inValues[2]));
            System.Version componentVersion = ((System.Version)(inValues[3]));
            return this.BeginCheckComponentVersion(userID, userSecurityToken, componentName, componentVersion, callback, asyncState);
        }
        
        private object[] OnEndCheckComponentVersion(System.IAsyncResult result) {
            // All three outputs start at their defaults: the zero value for the enum, and null for
            // the Version and the string. They stay so only if End throws, and in that case no
            // array is built.
            WebULMConfig.WebULMHost.WebULMHostCheckComponentVersionErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostCheckComponentVersionErrorEnum>();
            System.Version retLatestVersion = base.GetDefaultValueForInitialization<System.Version>();
            string retDownloadURI = base.GetDefaultValueForInitialization<string>();
            bool resultT = this.EndCheckComponentVersion(out error, out retLatestVersion, out retDownloadURI, result);
            // Four slots read back by index in CheckComponentVersionCompletedEventArgs: 0 is the
            // error, 1 the latest Version, 2 the download URI, and 3 the Boolean result. Because
            // the result is last, its index moves if an output is ever added in front of it.
            return new object[] {
                    error,
                    retLatestVersion,
                    retDownloadURI,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the outcome, including
        /// any error, is dropped.
        /// </summary>
        private void OnCheckComponentVersionCompleted(object state) {
            if ((this.checkComponentVersionCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.checkComponentVersionCompleted(this, new CheckComponentVersionCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Check a user's component version to make sure they have the latest updates.
        /// <para>
        /// The component name is a fully qualified type name. The format should be domain
        /// reversed.
        /// </para>
        /// </summary>
        /// <param name="userID">
        ///  User ID in the database.</param>
        /// <param name="userSecurityToken">
        ///  Security token.</param>
        /// <param name="componentName">
        ///  Fully qualified component name.</param>
        /// <param name="componentVersion">
        ///  Current component version.</param>
        /// <param name="error">
        ///  Error code.</param>
        /// <param name="retLatestVersion">
        ///  Returned latest version if available.</param>
        /// <param name="retDownloadURI">
        ///  Returned download URI if available.</param>
        public void CheckComponentVersionAsync(long userID, byte[] userSecurityToken, string componentName, System.Version componentVersion) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.CheckComponentVersionAsync(userID, userSecurityToken, componentName, componentVersion, null);
        }
        
        /// <summary>
        /// Check a user's component version to make sure they have the latest updates.
        /// <para>
        /// The component name is a fully qualified type name. The format should be domain
        /// reversed.
        /// </para>
        /// </summary>
        /// <param name="userID">
        ///  User ID in the database.</param>
        /// <param name="userSecurityToken">
        ///  Security token.</param>
        /// <param name="componentName">
        ///  Fully qualified component name.</param>
        /// <param name="componentVersion">
        ///  Current component version.</param>
        /// <param name="error">
        ///  Error code.</param>
        /// <param name="retLatestVersion">
        ///  Returned latest version if available.</param>
        /// <param name="retDownloadURI">
        ///  Returned download URI if available.</param>
        public void CheckComponentVersionAsync(long userID, byte[] userSecurityToken, string componentName, System.Version componentVersion, object userState) {
            // Cached on first use and reused by later calls.
            if ((this.onBeginCheckComponentVersionDelegate == null)) {
                this.onBeginCheckComponentVersionDelegate = new BeginOperationDelegate(this.OnBeginCheckComponentVersion);
            }
            if ((this.onEndCheckComponentVersionDelegate == null)) {
                this.onEndCheckComponentVersionDelegate = new EndOperationDelegate(this.OnEndCheckComponentVersion);
            }
            if ((this.onCheckComponentVersionCompletedDelegate == null)) {
                this.onCheckComponentVersionCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnCheckComponentVersionCompleted);
            }
            // The packing order, 0 userID, 1 token, 2 componentName, 3 componentVersion, must
            // match OnBeginCheckComponentVersion.
            base.InvokeAsync(this.onBeginCheckComponentVersionDelegate, new object[] {
                        userID,
                        userSecurityToken,
                        componentName,
                        componentVersion}, this.onEndCheckComponentVersionDelegate, this.onCheckComponentVersionCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        public  bool GetHIP(out byte[] retPngBitmapBytes, out string retCacheKey, int tokenLen, int width, int height, string fontFamily) {
            // This blocks until the service responds. retCacheKey is paired with the returned
            // image, so keep both together.
            return base.Channel.GetHIP(out retPngBitmapBytes, out retCacheKey, tokenLen, width, height, fontFamily);
        }
        
        /// <summary>
        /// Get a HIP (human interactive proof) code / bitmap.
        /// </summary>
        /// <param name="tokenLen">
        ///  Length of HIP token to generate.</param>
        /// <param name="width">
        ///  Image width.</param>
        /// <param name="height">
        ///  Image height.</param>
        /// <param name="fontFamily">
        ///  Font family to render HIP with.</param>
        /// <param name="retPngBitmapBytes">
        ///  Returned PNG bitmap bytes.</param>
        /// <param name="retCacheKey">
        ///  Returned cache key.</param>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginGetHIP(int tokenLen, int width, int height, string fontFamily, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetHIP(tokenLen, width, height, fontFamily, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndGetHIP(out byte[] retPngBitmapBytes, out string retCacheKey, System.IAsyncResult result) {
            // The result must be the one returned by BeginGetHIP on this channel.
            return base.Channel.EndGetHIP(out retPngBitmapBytes, out retCacheKey, result);
        }
        
        private System.IAsyncResult OnBeginGetHIP(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Indexes must match GetHIPAsync: 0 is tokenLen, 1 width, 2 height, and 3 the font
            // family. The three ints are unboxed and must be boxed as int.
            int tokenLen = ((int)(inValues[0]));
            int width = ((int)(inValues[1]));
            int height = ((int)(inValues[2]));
            string fontFamily = ((string)(inValues[3]));
            return this.BeginGetHIP(tokenLen, width, height, fontFamily, callback, asyncState);
        }
        
        private object[] OnEndGetHIP(System.IAsyncResult result) {
            // Both outputs start as null defaults until End fills them.
            byte[] retPngBitmapBytes = base.GetDefaultValueForInitialization<byte[]>();
            string retCacheKey = base.GetDefaultValueForInitialization<string>();
            bool resultT = this.EndGetHIP(out retPngBitmapBytes, out retCacheKey, result);
            // Results in the order 0 PNG bytes, 1 cache key, 2 Boolean result, read back by
            // position in GetHIPCompletedEventArgs.
            return new object[] {
                    retPngBitmapBytes,
                    retCacheKey,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the outcome, including
        /// any error, is dropped.
        /// </summary>
        private void OnGetHIPCompleted(object state) {
            if ((this.getHIPCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.getHIPCompleted(this, new GetHIPCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Get a HIP (human interactive proof) code / bitmap.
        /// </summary>
        /// <param name="tokenLen">
        ///  Length of HIP token to generate.</param>
        /// <param name="width">
        ///  Image width.</param>
        /// <param name="height">
        ///  Image height.</param>
        /// <param name="fontFamily">
        ///  Font family to render HIP with.</param>
        /// <param name="retPngBitmapBytes">
        ///  Returned PNG bitmap bytes.</param>
        /// <param name="retCacheKey">
        ///  Returned cache key.</param>
        public void GetHIPAsync(int tokenLen, int width, int height, string fontFamily) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.GetHIPAsync(tokenLen, width, height, fontFamily, null);
        }
        
        /// <summary>
        /// Get a HIP (human interactive proof) code / bitmap.
        /// </summary>
        /// <param name="tokenLen">
        ///  Length of HIP token to generate.</param>
        /// <param name="width">
        ///  Image width.</param>
        /// <param name="height">
        ///  Image height.</param>
        /// <param name="fontFamily">
        ///  Font family to render HIP with.</param>
        /// <param name="retPngBitmapBytes">
        ///  Returned PNG bitmap bytes.</param>
        /// <param name="retCacheKey">
        ///  Returned cache key.</param>
        public void GetHIPAsync(int tokenLen, int width, int height, string fontFamily, object userState) {
            // Cached on first use and reused by later calls.
            if ((this.onBeginGetHIPDelegate == null)) {
                this.onBeginGetHIPDelegate = new BeginOperationDelegate(this.OnBeginGetHIP);
            }
            if ((this.onEndGetHIPDelegate == null)) {
                this.onEndGetHIPDelegate = new EndOperationDelegate(this.OnEndGetHIP);
            }
            if ((this.onGetHIPCompletedDelegate == null)) {
                this.onGetHIPCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetHIPCompleted);
            }
            // The packing order, 0 tokenLen, 1 width, 2 height, 3 fontFamily, must match
            // OnBeginGetHIP.
            base.InvokeAsync(this.onBeginGetHIPDelegate, new object[] {
                        tokenLen,
                        width,
                        height,
                        fontFamily}, this.onEndGetHIPDelegate, this.onGetHIPCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        public  bool GetWelcomeMessages(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retXamlMessages, WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType type) {
            // This blocks until the service responds. Each returned string is XAML text.
            return base.Channel.GetWelcomeMessages(out error, out retXamlMessages, type);
        }
        
        /// <summary>
        /// Get welcome messages.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginGetWelcomeMessages(WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType type, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetWelcomeMessages(type, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndGetWelcomeMessages(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out string[] retXamlMessages, System.IAsyncResult result) {
            // The result must be the one returned by BeginGetWelcomeMessages on this channel.
            return base.Channel.EndGetWelcomeMessages(out error, out retXamlMessages, result);
        }
        
        private System.IAsyncResult OnBeginGetWelcomeMessages(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Index 0 is the notification type, packed by GetWelcomeMessagesAsync.
            WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType type = ((WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType)(inValues[0]));
            return this.BeginGetWelcomeMessages(type, callback, asyncState);
        }
        
        private object[] OnEndGetWelcomeMessages(System.IAsyncResult result) {
            // Defaults so the out variables are assigned. End overwrites both.
            WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum>();
            string[] retXamlMessages = base.GetDefaultValueForInitialization<string[]>();
            bool resultT = this.EndGetWelcomeMessages(out error, out retXamlMessages, result);
            // Results in the order 0 error, 1 XAML messages, 2 Boolean result, read back by
            // position in GetWelcomeMessagesCompletedEventArgs.
            return new object[] {
                    error,
                    retXamlMessages,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the outcome, including
        /// any error, is dropped.
        /// </summary>
        private void OnGetWelcomeMessagesCompleted(object state) {
            if ((this.GetWelcomeMessagesCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.GetWelcomeMessagesCompleted(this, new GetWelcomeMessagesCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Get welcome messages.
        /// </summary>
        public void GetWelcomeMessagesAsync(WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType type) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.GetWelcomeMessagesAsync(type, null);
        }
        
        /// <summary>
        /// Get welcome messages.
        /// </summary>
        public void GetWelcomeMessagesAsync(WebULMConfig.WebULMHost.WebULMHostWelcomeNotificationType type, object userState) {
            // Cached on first use and reused by later calls.
            if ((this.onBeginGetWelcomeMessagesDelegate == null)) {
                this.onBeginGetWelcomeMessagesDelegate = new BeginOperationDelegate(this.OnBeginGetWelcomeMessages);
            }
            if ((this.onEndGetWelcomeMessagesDelegate == null)) {
                this.onEndGetWelcomeMessagesDelegate = new EndOperationDelegate(this.OnEndGetWelcomeMessages);
            }
            if ((this.onGetWelcomeMessagesCompletedDelegate == null)) {
                this.onGetWelcomeMessagesCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetWelcomeMessagesCompleted);
            }
            // The single argument is at index 0, which is where OnBeginGetWelcomeMessages reads
            // it.
            base.InvokeAsync(this.onBeginGetWelcomeMessagesDelegate, new object[] {
                        type}, this.onEndGetWelcomeMessagesDelegate, this.onGetWelcomeMessagesCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        public  bool DeactivateLicenseOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out string retFirstActiveLicenseFileOriginalName, string clientKey, long employeeID, byte[] employeeSecurityToken, byte[] hostIDEncrypted) {
            // This blocks the calling thread for the full round trip, so on the WPF UI thread the
            // window freezes until the service answers or the call times out.
            return base.Channel.DeactivateLicenseOnBehalfOfCustomer(out error, out retFirstActiveLicenseFileOriginalName, clientKey, employeeID, employeeSecurityToken, hostIDEncrypted);
        }
        
        /// <summary>
        /// Deactivate a client's active license on behalf of the customer.
        /// <para>
        /// employeeID and employeeSecurityToken must refer to a currently active employee!
        /// </para>
        /// </summary>
        /// <param name="clientKey">
        ///  Client key in the system.</param>
        /// <param name="employeeID">
        ///  Employee ID in the database.</param>
        /// <param name="employeeSecurityToken">
        ///  Employee Security token (same one used to authenticate to this web site).</param>
        /// <param name="hostIDEncrypted">
        ///  Encrypted host ID.</param>
        /// <param name="retFirstActiveLicenseFileOriginalName">
        ///  Returned first active license original file name.</param>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginDeactivateLicenseOnBehalfOfCustomer(string clientKey, long employeeID, byte[] employeeSecurityToken, byte[] hostIDEncrypted, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDeactivateLicenseOnBehalfOfCustomer(clientKey, employeeID, employeeSecurityToken, hostIDEncrypted, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndDeactivateLicenseOnBehalfOfCustomer(out WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error, out string retFirstActiveLicenseFileOriginalName, System.IAsyncResult result) {
            // The result must be the one returned by BeginDeactivateLicenseOnBehalfOfCustomer on
            // this channel.
            return base.Channel.EndDeactivateLicenseOnBehalfOfCustomer(out error, out retFirstActiveLicenseFileOriginalName, result);
        }
        
        private System.IAsyncResult OnBeginDeactivateLicenseOnBehalfOfCustomer(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Indexes must match DeactivateLicenseOnBehalfOfCustomerAsync: 0 is the client key, 1
            // the employee ID, 2 the token, and 3 the encrypted host ID.
            string clientKey = ((string)(inValues[0]));
            long employeeID = ((long)(inValues[1]));
            byte[] employeeSecurityToken = ((byte[])(inValues[2]));
            byte[] hostIDEncrypted = ((byte[])(inValues[3]));
            return this.BeginDeactivateLicenseOnBehalfOfCustomer(clientKey, employeeID, employeeSecurityToken, hostIDEncrypted, callback, asyncState);
        }
        
        private object[] OnEndDeactivateLicenseOnBehalfOfCustomer(System.IAsyncResult result) {
            // Defaults so the out variables are assigned before the End call.
            WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostDeactivateLicenseErrorEnum>();
            string retFirstActiveLicenseFileOriginalName = base.GetDefaultValueForInitialization<string>();
            bool resultT = this.EndDeactivateLicenseOnBehalfOfCustomer(out error, out retFirstActiveLicenseFileOriginalName, result);
            // Positional contract with DeactivateLicenseOnBehalfOfCustomerCompletedEventArgs: 0 is
            // the error code, 1 the first active license file name, and 2 the Boolean result.
            // Reordering these shifts every property of the event args.
            return new object[] {
                    error,
                    retFirstActiveLicenseFileOriginalName,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the deactivation result
        /// is dropped even though the server may already have acted on it.
        /// </summary>
        private void OnDeactivateLicenseOnBehalfOfCustomerCompleted(object state) {
            if ((this.DeactivateLicenseOnBehalfOfCustomerCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.DeactivateLicenseOnBehalfOfCustomerCompleted(this, new DeactivateLicenseOnBehalfOfCustomerCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Deactivate a client's active license on behalf of the customer.
        /// <para>
        /// employeeID and employeeSecurityToken must refer to a currently active employee!
        /// </para>
        /// </summary>
        /// <param name="clientKey">
        ///  Client key in the system.</param>
        /// <param name="employeeID">
        ///  Employee ID in the database.</param>
        /// <param name="employeeSecurityToken">
        ///  Employee Security token (same one used to authenticate to this web site).</param>
        /// <param name="hostIDEncrypted">
        ///  Encrypted host ID.</param>
        /// <param name="retFirstActiveLicenseFileOriginalName">
        ///  Returned first active license original file name.</param>
        public void DeactivateLicenseOnBehalfOfCustomerAsync(string clientKey, long employeeID, byte[] employeeSecurityToken, byte[] hostIDEncrypted) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.DeactivateLicenseOnBehalfOfCustomerAsync(clientKey, employeeID, employeeSecurityToken, hostIDEncrypted, null);
        }
        
        /// <summary>
        /// Deactivate a client's active license on behalf of the customer.
        /// <para>
        /// employeeID and employeeSecurityToken must refer to a currently active employee!
        /// </para>
        /// </summary>
        /// <param name="clientKey">
        ///  Client key in the system.</param>
        /// <param name="employeeID">
        ///  Employee ID in the database.</param>
        /// <param name="employeeSecurityToken">
        ///  Employee Security token (same one used to authenticate to this web site).</param>
        /// <param name="hostIDEncrypted">
        ///  Encrypted host ID.</param>
        /// <param name="retFirstActiveLicenseFileOriginalName">
        ///  Returned first active license original file name.</param>
        public void DeactivateLicenseOnBehalfOfCustomerAsync(string clientKey, long employeeID, byte[] employeeSecurityToken, byte[] hostIDEncrypted, object userState) {
            // Cached on first use and reused by later calls.
            if ((this.onBeginDeactivateLicenseOnBehalfOfCustomerDelegate == null)) {
                this.onBeginDeactivateLicenseOnBehalfOfCustomerDelegate = new BeginOperationDelegate(this.OnBeginDeactivateLicenseOnBehalfOfCustomer);
            }
            if ((this.onEndDeactivateLicenseOnBehalfOfCustomerDelegate == null)) {
                this.onEndDeactivateLicenseOnBehalfOfCustomerDelegate = new EndOperationDelegate(this.OnEndDeactivateLicenseOnBehalfOfCustomer);
            }
            if ((this.onDeactivateLicenseOnBehalfOfCustomerCompletedDelegate == null)) {
                this.onDeactivateLicenseOnBehalfOfCustomerCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnDeactivateLicenseOnBehalfOfCustomerCompleted);
            }
            // The packing order, 0 clientKey, 1 employeeID, 2 token, 3 hostIDEncrypted, must match
            // OnBeginDeactivateLicenseOnBehalfOfCustomer.
            base.InvokeAsync(this.onBeginDeactivateLicenseOnBehalfOfCustomerDelegate, new object[] {
                        clientKey,
                        employeeID,
                        employeeSecurityToken,
                        hostIDEncrypted}, this.onEndDeactivateLicenseOnBehalfOfCustomerDelegate, this.onDeactivateLicenseOnBehalfOfCustomerCompletedDelegate, userState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        public  bool DownloadActiveLicenseFile(out WebULMConfig.WebULMHost.WebULMHostDownloadActiveLicenseFileErrorEnum error, out byte[] retActiveLicense, out string retActiveLicenseFileName, long userID, byte[] userSecurityToken, long activeLicenseID) {
            // This blocks until the whole license file has been transferred. The byte array and
            // the file name are only meaningful when true is returned.
            return base.Channel.DownloadActiveLicenseFile(out error, out retActiveLicense, out retActiveLicenseFileName, userID, userSecurityToken, activeLicenseID);
        }
        
        /// <summary>
        /// Download a user's active license file.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  System.IAsyncResult BeginDownloadActiveLicenseFile(long userID, byte[] userSecurityToken, long activeLicenseID, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginDownloadActiveLicenseFile(userID, userSecurityToken, activeLicenseID, callback, asyncState);
        }
        
        /// <summary>
        /// <returns>
        ///  True on success.</returns>
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public  bool EndDownloadActiveLicenseFile(out WebULMConfig.WebULMHost.WebULMHostDownloadActiveLicenseFileErrorEnum error, out byte[] retActiveLicense, out string retActiveLicenseFileName, System.IAsyncResult result) {
            // The result must be the one returned by BeginDownloadActiveLicenseFile on this
            // channel.
            return base.Channel.EndDownloadActiveLicenseFile(out error, out retActiveLicense, out retActiveLicenseFileName, result);
        }
        
        private System.IAsyncResult OnBeginDownloadActiveLicenseFile(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Indexes must match the packing order: 0 is the user ID, 1 the token, and 2 the
            // license ID.
            long userID = ((long)(inValues[0]));
            byte[] userSecurityToken = ((byte[])(inValues[1]));
            long activeLicenseID = ((long)(inValues[2]));
            return this.BeginDownloadActiveLicenseFile(userID, userSecurityToken, activeLicenseID, callback, asyncState);
        }
        
        private object[] OnEndDownloadActiveLicenseFile(System.IAsyncResult result) {
            // Three defaults: the zero value for the enum, and null for the bytes and the name.
            // End replaces all of them.
            WebULMConfig.WebULMHost.WebULMHostDownloadActiveLicenseFileErrorEnum error = base.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostDownloadActiveLicenseFileErrorEnum>();
            byte[] retActiveLicense = base.GetDefaultValueForInitialization<byte[]>();
            string retActiveLicenseFileName = base.GetDefaultValueForInitialization<string>();
            bool resultT = this.EndDownloadActiveLicenseFile(out error, out retActiveLicense, out retActiveLicenseFileName, result);
            // The order of this array is the contract with
            // DownloadActiveLicenseFileCompletedEventArgs, which reads its values back by
            // position: index 0 is the error code, 1 the license bytes, 2 the file name, and 3 the
            // Boolean result. If an element is added or the order changes, the event args will
            // cast the wrong object and throw InvalidCastException on the UI side.
            return new object[] {
                    error,
                    retActiveLicense,
                    retActiveLicenseFileName,
                    resultT};
        }
        
        /// <summary>
        /// Dispatched through the captured context. Without a subscriber, the license bytes are
        /// discarded.
        /// </summary>
        private void OnDownloadActiveLicenseFileCompleted(object state) {
            if ((this.DownloadActiveLicenseFileCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.DownloadActiveLicenseFileCompleted(this, new DownloadActiveLicenseFileCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Download a user's active license file.
        /// </summary>
        public void DownloadActiveLicenseFileAsync(long userID, byte[] userSecurityToken, long activeLicenseID) {
            // A null userState is passed through, so handlers receive null in UserState.
            this.DownloadActiveLicenseFileAsync(userID, userSecurityToken, activeLicenseID, null);
        }
    }
}
