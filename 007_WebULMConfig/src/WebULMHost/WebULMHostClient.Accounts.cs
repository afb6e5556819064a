// The WebULMHostClient members that no other piece of this folder holds: the contract members
// the client must implement, the asynchronous form of ResetUserPassword that the LogIn page calls,
// and the events whose On...Completed methods the other pieces raise. The backing fields of the
// events whose add and remove accessors the other pieces write are in WebULMHostClient.Fields.cs.
namespace WebULMConfig.WebULMHost {
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        
        /// <summary>
        /// Synchronous call through the WCF channel that ClientBase creates: it blocks until the
        /// service replies. The bool, the error value and the user info are exactly what the
        /// service sent back. Nothing here catches exceptions, so a fault or a communication
        /// failure reaches the caller as an exception rather than through error.
        /// </summary>
        public bool AddUser(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string clientKey) {
            return base.Channel.AddUser(out error, out retUserInfo, emailAddress, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, clientKey);
        }
        
        /// <summary>
        /// Same call shape as AddUser, but cacheKey and userToken replace clientKey. Arguments are
        /// forwarded by position, so their order here must keep matching the contract's parameter
        /// order.
        /// </summary>
        public bool AddUserWithHumanInteractionProof(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string cacheKey, string userToken) {
            return base.Channel.AddUserWithHumanInteractionProof(out error, out retUserInfo, emailAddress, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, cacheKey, userToken);
        }
        
        /// <summary>
        /// Begin half of an asynchronous Begin/End pair; EditorBrowsable Advanced only hides it
        /// from IntelliSense listings. It returns an IAsyncResult at once, and the callback fires
        /// when the reply arrives. The error and user info are available only after that
        /// IAsyncResult is passed to EndAddUser.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddUser(string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string clientKey, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddUser(emailAddress, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, clientKey, callback, asyncState);
        }
        
        /// <summary>
        /// Pairs with EndAddUserWithHumanInteractionProof. It takes the same ten strings, in the
        /// same order, as the synchronous AddUserWithHumanInteractionProof.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginAddUserWithHumanInteractionProof(string emailAddress, string honorific, string firstName, string lastName, string title, string mailingAddress, string country, string phoneNumber, string cacheKey, string userToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginAddUserWithHumanInteractionProof(emailAddress, honorific, firstName, lastName, title, mailingAddress, country, phoneNumber, cacheKey, userToken, callback, asyncState);
        }
        
        /// <summary>
        /// The eid string is forwarded unchanged. The outcome is read later with
        /// EndLockOutEmployee, whose error type is WebULMHostLockOutEmployeeErrorEnum.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginLockOutEmployee(string eid, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginLockOutEmployee(eid, callback, asyncState);
        }
        
        /// <summary>
        /// Users are locked out by email address, while employees are locked out by eid. The result
        /// is collected with EndLockOutUser.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginLockOutUser(string emailAddress, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginLockOutUser(emailAddress, callback, asyncState);
        }
        
        /// <summary>
        /// Starts an employee login. The employee ID, the security token and the
        /// must-change-password flag that the token-taking methods below need arrive through
        /// EndLoginEmployee.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginLoginEmployee(string eid, string password, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginLoginEmployee(eid, password, callback, asyncState);
        }
        
        /// <summary>
        /// Needs only the eid, with no security token. Pairs with EndResetEmployeePassword.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginResetEmployeePassword(string eid, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginResetEmployeePassword(eid, callback, asyncState);
        }
        
        /// <summary>
        /// OnBeginResetUserPassword calls this method, so ResetUserPasswordAsync goes through here
        /// to the channel.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginResetUserPassword(string emailAddress, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginResetUserPassword(emailAddress, callback, asyncState);
        }
        
        /// <summary>
        /// Completes BeginAddUser. Under the Begin/End pattern, calling this before the operation
        /// finishes blocks until it does. An exception raised during the call surfaces here, not in
        /// Begin.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddUser(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, System.IAsyncResult result) {
            return base.Channel.EndAddUser(out error, out retUserInfo, result);
        }
        
        /// <summary>
        /// Must receive the IAsyncResult from BeginAddUserWithHumanInteractionProof. It fills the
        /// same two out values as EndAddUser.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndAddUserWithHumanInteractionProof(out WebULMConfig.WebULMHost.WebULMHostAddUserErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostUserInfo retUserInfo, System.IAsyncResult result) {
            return base.Channel.EndAddUserWithHumanInteractionProof(out error, out retUserInfo, result);
        }
        
        /// <summary>
        /// The only out value is the error. The bool return carries the outcome of the password
        /// change started by BeginChangeEmployeePassword.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndChangeEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostChangeEmployeePasswordErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndChangeEmployeePassword(out error, result);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndChangeUserPassword(out WebULMConfig.WebULMHost.WebULMHostChangeUserPasswordErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndChangeUserPassword(out error, result);
        }
        
        /// <summary>
        /// Completes BeginCreateSingleUseAuth. It reports through WebULMHostAuthCodeErrorEnum, the
        /// error type shared by all the auth-code operations in this class.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndCreateSingleUseAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndCreateSingleUseAuth(out error, result);
        }
        
        /// <summary>
        /// Besides the error, it yields retElevationTimeout, a DateTime read from the reply.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndElevateEmployee(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out System.DateTime retElevationTimeout, System.IAsyncResult result) {
            return base.Channel.EndElevateEmployee(out error, out retElevationTimeout, result);
        }
        
        /// <summary>
        /// Finishes BeginEmployeeHasAuthConfigured. The bool return is the service's answer, and
        /// error explains a failed call.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndEmployeeHasAuthConfigured(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndEmployeeHasAuthConfigured(out error, result);
        }
        
        /// <summary>
        /// Completes BeginInvalidateExistingAuth, with the same error enum as the other auth-code
        /// calls.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndInvalidateExistingAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndInvalidateExistingAuth(out error, result);
        }
        
        /// <summary>
        /// Completes BeginLockOutEmployee.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndLockOutEmployee(out WebULMConfig.WebULMHost.WebULMHostLockOutEmployeeErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndLockOutEmployee(out error, result);
        }
        
        /// <summary>
        /// Completes BeginLockOutUser.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndLockOutUser(out WebULMConfig.WebULMHost.WebULMHostLockOutUserErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndLockOutUser(out error, result);
        }
        
        /// <summary>
        /// Logout reports through WebULMHostLoginUserErrorEnum, the login error type, because that
        /// is what the channel's EndLogoutUser declares.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndLogoutUser(out WebULMConfig.WebULMHost.WebULMHostLoginUserErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndLogoutUser(out error, result);
        }
        
        /// <summary>
        /// Completes BeginModifyEmployeePermissions. Only an error value comes back; the permission
        /// flags are not echoed.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndModifyEmployeePermissions(out WebULMConfig.WebULMHost.WebULMHostModifyEmployeePermissionsErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndModifyEmployeePermissions(out error, result);
        }
        
        /// <summary>
        /// Yields a single WebULMHostEmployeeInfo. EndQueryEmployeesInfo returns an array instead.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryEmployeeInfo(out WebULMConfig.WebULMHost.WebULMHostQueryEmployeeInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo retEmployeeInfo, System.IAsyncResult result) {
            return base.Channel.EndQueryEmployeeInfo(out error, out retEmployeeInfo, result);
        }
        
        /// <summary>
        /// Completes BeginResetEmployeePassword.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndResetEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostResetEmployeePasswordErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndResetEmployeePassword(out error, result);
        }
        
        /// <summary>
        /// OnEndResetUserPassword calls this, so any exception thrown here becomes the Error of the
        /// ResetUserPasswordCompleted event instead of reaching the caller directly.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndResetUserPassword(out WebULMConfig.WebULMHost.WebULMHostResetUserPasswordErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndResetUserPassword(out error, result);
        }
        
        /// <summary>
        /// Completes BeginUpdateUserInfo. It has only an error out value.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndUpdateUserInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateUserInfoErrorEnum error, System.IAsyncResult result) {
            return base.Channel.EndUpdateUserInfo(out error, result);
        }
        
        /// <summary>
        /// Blocking form of BeginLockOutEmployee/EndLockOutEmployee. It takes the same eid and
        /// gives the same error type.
        /// </summary>
        public bool LockOutEmployee(out WebULMConfig.WebULMHost.WebULMHostLockOutEmployeeErrorEnum error, string eid) {
            return base.Channel.LockOutEmployee(out error, eid);
        }
        
        /// <summary>
        /// Blocking form of the user lockout, keyed by email address.
        /// </summary>
        public bool LockOutUser(out WebULMConfig.WebULMHost.WebULMHostLockOutUserErrorEnum error, string emailAddress) {
            return base.Channel.LockOutUser(out error, emailAddress);
        }
        
        /// <summary>
        /// Blocking employee password reset by eid.
        /// </summary>
        public bool ResetEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostResetEmployeePasswordErrorEnum error, string eid) {
            return base.Channel.ResetEmployeePassword(out error, eid);
        }
        
        /// <summary>
        /// Blocking counterpart of ResetUserPasswordAsync. It returns the bool directly instead of
        /// raising ResetUserPasswordCompleted.
        /// </summary>
        public bool ResetUserPassword(out WebULMConfig.WebULMHost.WebULMHostResetUserPasswordErrorEnum error, string emailAddress) {
            return base.Channel.ResetUserPassword(out error, emailAddress);
        }
        
        /// <summary>
        /// Unlike the reset calls, this needs the employee ID and security token that a login
        /// returned, plus both the old and the new password.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginChangeEmployeePassword(long employeeID, byte[] employeeSecurityToken, string oldPassword, string newPassword, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginChangeEmployeePassword(employeeID, employeeSecurityToken, oldPassword, newPassword, callback, asyncState);
        }
        
        /// <summary>
        /// User version of the password change. The userID and userSecurityToken come from a user
        /// login.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginChangeUserPassword(long userID, byte[] userSecurityToken, string oldPassword, string newPassword, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginChangeUserPassword(userID, userSecurityToken, oldPassword, newPassword, callback, asyncState);
        }
        
        /// <summary>
        /// Pairs with EndCreateNewAuth, which returns PNG bytes and a display seed rather than just
        /// an error.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginCreateNewAuth(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginCreateNewAuth(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// requestedType selects the kind of single-use auth and is forwarded unchanged. The enum
        /// name WebULMHostTemporayAuthTypeEnum must stay spelled as the contract declares it.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginCreateSingleUseAuth(WebULMConfig.WebULMHost.WebULMHostTemporayAuthTypeEnum requestedType, long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginCreateSingleUseAuth(requestedType, employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// authCode is sent with the employee's token. The elevation timeout comes back through
        /// EndElevateEmployee.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginElevateEmployee(long employeeID, byte[] employeeSecurityToken, string authCode, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginElevateEmployee(employeeID, employeeSecurityToken, authCode, callback, asyncState);
        }
        
        /// <summary>
        /// Pairs with EndEmployeeHasAuthConfigured.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginEmployeeHasAuthConfigured(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginEmployeeHasAuthConfigured(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Pairs with EndInvalidateExistingAuth.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginInvalidateExistingAuth(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginInvalidateExistingAuth(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Takes a user ID and token, not an employee one. Pairs with EndLogoutUser.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginLogoutUser(long userID, byte[] userSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginLogoutUser(userID, userSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// The five permission flags are forwarded by position in the order canAddOrder,
        /// canAddCustomer, canAddEmployee, isSupport, isSales. Swapping two arguments of the same
        /// bool type would compile silently.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginModifyEmployeePermissions(long employeeID, byte[] employeeSecurityToken, bool canAddOrder, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginModifyEmployeePermissions(employeeID, employeeSecurityToken, canAddOrder, canAddCustomer, canAddEmployee, isSupport, isSales, callback, asyncState);
        }
        
        /// <summary>
        /// Pairs with EndQueryEmployeeInfo.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryEmployeeInfo(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryEmployeeInfo(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// Pairs with EndQueryEmployeesInfo, which reports through the base error enum.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginQueryEmployeesInfo(long employeeID, byte[] employeeSecurityToken, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginQueryEmployeesInfo(employeeID, employeeSecurityToken, callback, asyncState);
        }
        
        /// <summary>
        /// employeeOrUserID accepts either kind of ID, with the matching security token. Pairs with
        /// EndUpdateUserInfo.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public System.IAsyncResult BeginUpdateUserInfo(long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostUserInfo userInfo, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginUpdateUserInfo(employeeOrUserID, securityToken, userInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Synchronous password change. The bool and error come straight from the channel, and this
        /// method adds no checks.
        /// </summary>
        public bool ChangeEmployeePassword(out WebULMConfig.WebULMHost.WebULMHostChangeEmployeePasswordErrorEnum error, long employeeID, byte[] employeeSecurityToken, string oldPassword, string newPassword) {
            return base.Channel.ChangeEmployeePassword(out error, employeeID, employeeSecurityToken, oldPassword, newPassword);
        }
        
        /// <summary>
        /// Synchronous user password change, built like ChangeEmployeePassword.
        /// </summary>
        public bool ChangeUserPassword(out WebULMConfig.WebULMHost.WebULMHostChangeUserPasswordErrorEnum error, long userID, byte[] userSecurityToken, string oldPassword, string newPassword) {
            return base.Channel.ChangeUserPassword(out error, userID, userSecurityToken, oldPassword, newPassword);
        }
        
        /// <summary>
        /// Out values come first, in the order error, PNG bytes, display seed, then the inputs.
        /// retPngBitmapBytes is raw image data as the service sent it.
        /// </summary>
        public bool CreateNewAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out byte[] retPngBitmapBytes, out string retDisplayAuthSeed, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.CreateNewAuth(out error, out retPngBitmapBytes, out retDisplayAuthSeed, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Synchronous single-use auth request; only the error is returned alongside the bool.
        /// </summary>
        public bool CreateSingleUseAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, WebULMConfig.WebULMHost.WebULMHostTemporayAuthTypeEnum requestedType, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.CreateSingleUseAuth(out error, requestedType, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Synchronous elevation. retElevationTimeout is filled from the reply.
        /// </summary>
        public bool ElevateEmployee(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out System.DateTime retElevationTimeout, long employeeID, byte[] employeeSecurityToken, string authCode) {
            return base.Channel.ElevateEmployee(out error, out retElevationTimeout, employeeID, employeeSecurityToken, authCode);
        }
        
        /// <summary>
        /// Synchronous check whether the employee has auth configured.
        /// </summary>
        public bool EmployeeHasAuthConfigured(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.EmployeeHasAuthConfigured(out error, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Completes BeginCreateNewAuth, filling the same three out values as CreateNewAuth.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndCreateNewAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, out byte[] retPngBitmapBytes, out string retDisplayAuthSeed, System.IAsyncResult result) {
            return base.Channel.EndCreateNewAuth(out error, out retPngBitmapBytes, out retDisplayAuthSeed, result);
        }
        
        /// <summary>
        /// Completes BeginLoginEmployee. The out order is error, employee ID, security token,
        /// must-change flag, the same as LoginEmployee.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndLoginEmployee(out WebULMConfig.WebULMHost.WebULMHostLoginEmployeeErrorEnum error, out long retEmployeeID, out byte[] retEmployeeSecurityToken, out bool retPasswordMustBeChanged, System.IAsyncResult result) {
            return base.Channel.EndLoginEmployee(out error, out retEmployeeID, out retEmployeeSecurityToken, out retPasswordMustBeChanged, result);
        }
        
        /// <summary>
        /// Completes BeginQueryEmployeesInfo. It uses WebULMHostBaseErrorEnum, the same error type
        /// QueryEmployeesInfo declares.
        /// </summary>
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        public bool EndQueryEmployeesInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo[] retEmployeeInfos, System.IAsyncResult result) {
            return base.Channel.EndQueryEmployeesInfo(out error, out retEmployeeInfos, result);
        }
        
        /// <summary>
        /// Synchronous form of InvalidateExistingAuth.
        /// </summary>
        public bool InvalidateExistingAuth(out WebULMConfig.WebULMHost.WebULMHostAuthCodeErrorEnum error, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.InvalidateExistingAuth(out error, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Synchronous login. retEmployeeID and retEmployeeSecurityToken are the values that the
        /// employeeID and employeeSecurityToken parameters of the calls above expect.
        /// </summary>
        public bool LoginEmployee(out WebULMConfig.WebULMHost.WebULMHostLoginEmployeeErrorEnum error, out long retEmployeeID, out byte[] retEmployeeSecurityToken, out bool retPasswordMustBeChanged, string eid, string password) {
            return base.Channel.LoginEmployee(out error, out retEmployeeID, out retEmployeeSecurityToken, out retPasswordMustBeChanged, eid, password);
        }
        
        /// <summary>
        /// Synchronous permission change, with the same positional flag order as
        /// BeginModifyEmployeePermissions.
        /// </summary>
        public bool ModifyEmployeePermissions(out WebULMConfig.WebULMHost.WebULMHostModifyEmployeePermissionsErrorEnum error, long employeeID, byte[] employeeSecurityToken, bool canAddOrder, bool canAddCustomer, bool canAddEmployee, bool isSupport, bool isSales) {
            return base.Channel.ModifyEmployeePermissions(out error, employeeID, employeeSecurityToken, canAddOrder, canAddCustomer, canAddEmployee, isSupport, isSales);
        }
        
        /// <summary>
        /// Synchronous query for one employee's info.
        /// </summary>
        public bool QueryEmployeeInfo(out WebULMConfig.WebULMHost.WebULMHostQueryEmployeeInfoErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo retEmployeeInfo, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.QueryEmployeeInfo(out error, out retEmployeeInfo, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Synchronous query returning an array of employee infos.
        /// </summary>
        public bool QueryEmployeesInfo(out WebULMConfig.WebULMHost.WebULMHostBaseErrorEnum error, out WebULMConfig.WebULMHost.WebULMHostEmployeeInfo[] retEmployeeInfos, long employeeID, byte[] employeeSecurityToken) {
            return base.Channel.QueryEmployeesInfo(out error, out retEmployeeInfos, employeeID, employeeSecurityToken);
        }
        
        /// <summary>
        /// Synchronous update of a user record, using either an employee's or a user's ID and
        /// token.
        /// </summary>
        public bool UpdateUserInfo(out WebULMConfig.WebULMHost.WebULMHostUpdateUserInfoErrorEnum error, long employeeOrUserID, byte[] securityToken, WebULMConfig.WebULMHost.WebULMHostUserInfo userInfo) {
            return base.Channel.UpdateUserInfo(out error, employeeOrUserID, securityToken, userInfo);
        }
        
        /// <summary>
        /// Begin delegate in the form ClientBase.InvokeAsync expects. It rebuilds typed arguments
        /// from the object array by index: 0 is the ID, 1 is the token, 2 is the user info.
        /// </summary>
        private System.IAsyncResult OnBeginUpdateUserInfo(object[] inValues, System.AsyncCallback callback, object asyncState) {
            // Unboxing to long throws if slot 0 is null or holds a boxed value of another type,
            // such as an int.
            long employeeOrUserID = ((long)(inValues[0]));
            byte[] securityToken = ((byte[])(inValues[1]));
            WebULMConfig.WebULMHost.WebULMHostUserInfo userInfo = ((WebULMConfig.WebULMHost.WebULMHostUserInfo)(inValues[2]));
            return this.BeginUpdateUserInfo(employeeOrUserID, securityToken, userInfo, callback, asyncState);
        }
        
        /// <summary>
        /// Begin delegate that ResetUserPasswordAsync hands to InvokeAsync. Slot 0 of inValues is
        /// the email address packed there.
        /// </summary>
        private System.IAsyncResult OnBeginResetUserPassword(object[] inValues, System.AsyncCallback callback, object asyncState) {
            string emailAddress = ((string)(inValues[0]));
            return this.BeginResetUserPassword(emailAddress, callback, asyncState);
        }
        
        /// <summary>
        /// End delegate. ClientBase calls it once the call completes and passes the returned array
        /// to the completion callback as Results.
        /// </summary>
        private object[] OnEndResetUserPassword(System.IAsyncResult result) {
            // Seeds error with the type's default; EndResetUserPassword then overwrites it through
            // its out parameter.
            WebULMConfig.WebULMHost.WebULMHostResetUserPasswordErrorEnum error = this.GetDefaultValueForInitialization<WebULMConfig.WebULMHost.WebULMHostResetUserPasswordErrorEnum>();
            // If this throws, ClientBase catches the exception, reports it as the completion
            // Error, and no results array is produced.
            bool retVal = this.EndResetUserPassword(out error, result);
            // Results are read by position: index 0 is the error enum and index 1 is the bool.
            // ResetUserPasswordCompletedEventArgs receives this array as e.Results.
            return new object[] {
                    error,
                    retVal};
        }
        
        /// <summary>
        /// Completion callback. ClientBase posts it through the synchronization context captured
        /// when InvokeAsync was called, so handlers run on that context, not on the I/O thread.
        /// </summary>
        private void OnResetUserPasswordCompleted(object state) {
            // With no subscribers, the completion is dropped and nothing is raised.
            if ((this.ResetUserPasswordCompleted != null)) {
                // ClientBase passes its InvokeAsyncCompletedEventArgs as the object state, so this
                // cast matches what InvokeAsync supplies.
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                // Copies results, error, cancellation flag and user state unchanged into the typed
                // args, with this client as sender.
                this.ResetUserPasswordCompleted(this, new ResetUserPasswordCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }
        
        /// <summary>
        /// Starts the event-based reset with no user state. The outcome arrives only through
        /// ResetUserPasswordCompleted.
        /// </summary>
        public void ResetUserPasswordAsync(string emailAddress) {
            this.ResetUserPasswordAsync(emailAddress, null);
        }
        
        /// <summary>
        /// Returns at once. The reply is delivered later through the event, with userState echoed
        /// back so a handler can tell overlapping calls apart.
        /// </summary>
        public void ResetUserPasswordAsync(string emailAddress, object userState) {
            // The three delegates are created on the first call and reused afterwards, so repeated
            // calls allocate no new delegates.
            if ((this.onBeginResetUserPasswordDelegate == null)) {
                this.onBeginResetUserPasswordDelegate = new BeginOperationDelegate(this.OnBeginResetUserPassword);
            }
            if ((this.onEndResetUserPasswordDelegate == null)) {
                this.onEndResetUserPasswordDelegate = new EndOperationDelegate(this.OnEndResetUserPassword);
            }
            if ((this.onResetUserPasswordCompletedDelegate == null)) {
                this.onResetUserPasswordCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnResetUserPasswordCompleted);
            }
            // InvokeAsync runs the chain: OnBeginResetUserPassword with the one-element array,
            // then OnEndResetUserPassword, then OnResetUserPasswordCompleted with userState. The
            // array order must match what OnBeginResetUserPassword reads.
            base.InvokeAsync(this.onBeginResetUserPasswordDelegate, new object[] {
                        emailAddress}, this.onEndResetUserPasswordDelegate, this.onResetUserPasswordCompletedDelegate, userState);
        }
        
        /// <summary>
        /// Raised by OnResetUserPasswordCompleted. Handlers attached after the reply is posted do
        /// not see it.
        /// </summary>
        public event System.EventHandler<ResetUserPasswordCompletedEventArgs> ResetUserPasswordCompleted;
        
        /// <summary>
        /// Field-like events, like the one above. The compiler gives each a backing delegate field
        /// of the same name, and that field is null until a handler is added.
        /// </summary>
        public event System.EventHandler<LoginUserCompletedEventArgs> LoginUserCompleted;
        
        public event System.EventHandler<LoginUser2CompletedEventArgs> LoginUser2Completed;
        
        public event System.EventHandler<LoginPartnerUserCompletedEventArgs> LoginPartnerUserCompleted;
        
        public event System.EventHandler<ConfirmLoginCompletedEventArgs> ConfirmLoginCompleted;
        
        public event System.EventHandler<UpdateUserInfoCompletedEventArgs> UpdateUserInfoCompleted;
    }
}
