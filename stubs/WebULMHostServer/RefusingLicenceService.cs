// Stand-in for the WebULM licence web service that 007_WebULMConfig's WebULMHostClient calls.
// It is not the licence server: it answers the operations the configuration pages call, over
// SOAP 1.1 (BasicHttpBinding) on this machine, and refuses every one of them. It holds no users,
// no orders and issues no security tokens, so a sign-in or password reset finds no user and every
// call that carries a token finds it invalid. It never answers success.
using System;
using System.ServiceModel;
using WebULMConfig.WebULMHost;

namespace WebULMHostServer
{
    /// <summary>
    /// The operations of the client's contract (WebULMHost.Contract.cs) that the pages call, under the
    /// same contract name, namespace, actions and parameter names, so their messages match.
    /// Orders are sent as nil, so they are declared here as object.
    /// </summary>
    [ServiceContract(Name = "WebULMHost", Namespace = "http://tempuri.org/")]
    public interface ILicenceService
    {
        [OperationContract(Action = "http://tempuri.org/WebULMHost/LoginUser", ReplyAction = "http://tempuri.org/WebULMHost/LoginUserResponse")]
        bool LoginUser(out WebULMHostLoginUserErrorEnum error, out long retUserID, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, string emailAddress, string password);

        [OperationContract(Action = "http://tempuri.org/WebULMHost/ResetUserPassword", ReplyAction = "http://tempuri.org/WebULMHost/ResetUserPasswordResponse")]
        bool ResetUserPassword(out WebULMHostResetUserPasswordErrorEnum error, string emailAddress);

        [OperationContract(Action = "http://tempuri.org/WebULMHost/GetOrderInfoFromOrderKey", ReplyAction = "http://tempuri.org/WebULMHost/GetOrderInfoFromOrderKeyResponse")]
        bool GetOrderInfoFromOrderKey(out WebULMHostGetOrderInfoErrorEnum error, out object retOrder, long userID, byte[] userSecurityToken, string orderKey);

        [OperationContract(Action = "http://tempuri.org/WebULMHost/GetOrderInfoFromClientKey", ReplyAction = "http://tempuri.org/WebULMHost/GetOrderInfoFromClientKeyResponse")]
        bool GetOrderInfoFromClientKey(out WebULMHostGetOrderInfoErrorEnum error, out object retOrder, long userID, byte[] userSecurityToken, string clientKey);

        [OperationContract(Action = "http://tempuri.org/WebULMHost/QueryOrdersFullDetails", ReplyAction = "http://tempuri.org/WebULMHost/QueryOrdersFullDetailsResponse")]
        bool QueryOrdersFullDetails(out WebULMHostBaseErrorEnum error, out object retOrders, long employeeOrUserID, byte[] securityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs);

        [OperationContract(Action = "http://tempuri.org/WebULMHost/ActivateLicense", ReplyAction = "http://tempuri.org/WebULMHost/ActivateLicenseResponse")]
        bool ActivateLicense(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations);

        [OperationContract(Action = "http://tempuri.org/WebULMHost/DeactivateLicense2", ReplyAction = "http://tempuri.org/WebULMHost/DeactivateLicense2Response")]
        bool DeactivateLicense2(out WebULMHostDeactivateLicenseErrorEnum error, out int[] retDeActivatedLicenseOffsets, string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted);
    }

    [ServiceBehavior(InstanceContextMode = InstanceContextMode.Single, ConcurrencyMode = ConcurrencyMode.Multiple)]
    public class RefusingLicenceService : ILicenceService
    {
        /// <summary>
        /// Email address and password are never looked at: every sign-in gives UserDoesntExist with
        /// ID 0 and no token, whereas the licence service checks them against its users.
        /// </summary>
        public bool LoginUser(out WebULMHostLoginUserErrorEnum error, out long retUserID, out byte[] retUserSecurityToken, out bool retPasswordMustBeChanged, string emailAddress, string password)
        {
            retUserID = 0;
            retUserSecurityToken = null;
            retPasswordMustBeChanged = false;
            error = WebULMHostLoginUserErrorEnum.UserDoesntExist;
            return false;
        }

        public bool ResetUserPassword(out WebULMHostResetUserPasswordErrorEnum error, string emailAddress)
        {
            error = WebULMHostResetUserPasswordErrorEnum.UserDoesntExist;
            return false;
        }

        public bool GetOrderInfoFromOrderKey(out WebULMHostGetOrderInfoErrorEnum error, out object retOrder, long userID, byte[] userSecurityToken, string orderKey)
        {
            retOrder = null;
            error = WebULMHostGetOrderInfoErrorEnum.InvalidSecurityToken;
            return false;
        }

        public bool GetOrderInfoFromClientKey(out WebULMHostGetOrderInfoErrorEnum error, out object retOrder, long userID, byte[] userSecurityToken, string clientKey)
        {
            // The client key is passed on as the order key, so this stub does not tell the two
            // keys apart. The service has a separate operation for each kind of key.
            return GetOrderInfoFromOrderKey(out error, out retOrder, userID, userSecurityToken, clientKey);
        }

        public bool QueryOrdersFullDetails(out WebULMHostBaseErrorEnum error, out object retOrders, long employeeOrUserID, byte[] securityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs)
        {
            retOrders = null;
            error = WebULMHostBaseErrorEnum.InvalidSecurityToken;
            return false;
        }

        public bool ActivateLicense(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations)
        {
            retActivatedLicenseID = 0;
            retActivatedLicenseFileName = null;
            retActiveLicenseContents = null;
            error = WebULMHostActivateLicenseErrorEnum.InvalidSecurityToken;
            return false;
        }

        public bool DeactivateLicense2(out WebULMHostDeactivateLicenseErrorEnum error, out int[] retDeActivatedLicenseOffsets, string clientKey, long userID, byte[] userSecurityToken, byte[][] licensesEncrypted)
        {
            retDeActivatedLicenseOffsets = null;
            error = WebULMHostDeactivateLicenseErrorEnum.InvalidSecurityToken;
            return false;
        }
    }
}
