// Repeats: an older form of the service contract (Actions http://tempuri.org/IWebULMHost/...)
// and enums that WebULMHost.Contract.cs, WebULMHost.Enums.A-D.cs, WebULMHost.Enums.D-Q.cs and
// WebULMHost.Enums.Q-W.cs hold in their fuller form. Left out of the build
// (Compile Remove in WebULMConfig.csproj).
namespace WebULMConfig.WebULMHost {
    using System.Runtime.Serialization;
    using System;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostQueryLicenseTypeEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostQueryLicenseTypeEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OemKeys = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ActivationKeys = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Orders = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        AllLicenses = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Announcements = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostQueryLicenseFilterEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostQueryLicenseFilterEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ExactMatch = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Start = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Contains = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        End = 3,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostPoleEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostPoleEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        All = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Customer = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Employee = 2,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostQueryLicenseActivationEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostQueryLicenseActivationEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        All = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Available = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NotAvailable = 2,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHostBaseErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULMHost")]
    public enum WebULMHostBaseErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoError = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SystemMessage = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ExceptionMessage = 6,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    public enum WebULMHostRegisterUsersForOrderKeyErrorEnum {
        
        /// <remarks/>
        NoError,
        
        /// <remarks/>
        SystemMessage,
        
        /// <remarks/>
        ExceptionMessage,
        
        /// <remarks/>
        NoSecurityTokenFound,
        
        /// <remarks/>
        SecurityTokenExpired,
        
        /// <remarks/>
        SecurityTokenRenewingError,
        
        /// <remarks/>
        NoModuleSecurityTokenFound,
        
        /// <remarks/>
        ModuleSecurityTokenExpired,
        
        /// <remarks/>
        ModuleSecurityTokenRenewingError,
        
        /// <remarks/>
        SQLConnectionError,
        
        /// <remarks/>
        SQLCommandError,
        
        /// <remarks/>
        SQLNoResultsError,
        
        /// <remarks/>
        EmployeeNotFound,
        
        /// <remarks/>
        EmployeeNotAdmin,
        
        /// <remarks/>
        OrderNotFound,
        
        /// <remarks/>
        OrderNotOwner,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    public enum WebULMHostRegisterUserForClientKeyErrorEnum {
        
        /// <remarks/>
        NoError,
        
        /// <remarks/>
        SystemMessage,
        
        /// <remarks/>
        ExceptionMessage,
        
        /// <remarks/>
        NoSecurityTokenFound,
        
        /// <remarks/>
        SecurityTokenExpired,
        
        /// <remarks/>
        SecurityTokenRenewingError,
        
        /// <remarks/>
        NoModuleSecurityTokenFound,
        
        /// <remarks/>
        ModuleSecurityTokenExpired,
        
        /// <remarks/>
        ModuleSecurityTokenRenewingError,
        
        /// <remarks/>
        SQLConnectionError,
        
        /// <remarks/>
        SQLCommandError,
        
        /// <remarks/>
        SQLNoResultsError,
        
        /// <remarks/>
        EmployeeNotFound,
        
        /// <remarks/>
        EmployeeNotAdmin,
        
        /// <remarks/>
        UserNotFound,
        
        /// <remarks/>
        UserNotOwner,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    public enum WebULMHostActivateLicenseErrorEnum {
        
        /// <remarks/>
        NoError,
        
        /// <remarks/>
        SystemMessage,
        
        /// <remarks/>
        ExceptionMessage,
        
        /// <remarks/>
        NoSecurityTokenFound,
        
        /// <remarks/>
        SecurityTokenExpired,
        
        /// <remarks/>
        SecurityTokenRenewingError,
        
        /// <remarks/>
        NoModuleSecurityTokenFound,
        
        /// <remarks/>
        ModuleSecurityTokenExpired,
        
        /// <remarks/>
        ModuleSecurityTokenRenewingError,
        
        /// <remarks/>
        SQLConnectionError,
        
        /// <remarks/>
        SQLCommandError,
        
        /// <remarks/>
        SQLNoResultsError,
        
        /// <remarks/>
        EmployeeNotFound,
        
        /// <remarks/>
        EmployeeNotAdmin,
        
        /// <remarks/>
        UserNotFound,
        
        /// <remarks/>
        UserNotOwner,
        
        /// <remarks/>
        ClientKeyNotFound,
        
        /// <remarks/>
        LicensePoolNotFound,
        
        /// <remarks/>
        NoAvailableLicenses,
        
        /// <remarks/>
        NoAvailableLicensesInOrder,
        
        /// <remarks/>
        HostBlocked,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    public enum WebULMHostDeactivateLicenseErrorEnum {
        
        /// <remarks/>
        NoError,
        
        /// <remarks/>
        SystemMessage,
        
        /// <remarks/>
        ExceptionMessage,
        
        /// <remarks/>
        NoSecurityTokenFound,
        
        /// <remarks/>
        SecurityTokenExpired,
        
        /// <remarks/>
        SecurityTokenRenewingError,
        
        /// <remarks/>
        NoModuleSecurityTokenFound,
        
        /// <remarks/>
        ModuleSecurityTokenExpired,
        
        /// <remarks/>
        ModuleSecurityTokenRenewingError,
        
        /// <remarks/>
        SQLConnectionError,
        
        /// <remarks/>
        SQLCommandError,
        
        /// <remarks/>
        SQLNoResultsError,
        
        /// <remarks/>
        EmployeeNotFound,
        
        /// <remarks/>
        EmployeeNotAdmin,
        
        /// <remarks/>
        UserNotFound,
        
        /// <remarks/>
        UserNotOwner,
        
        /// <remarks/>
        ClientKeyNotFound,
        
        /// <remarks/>
        LicensePoolNotFound,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(ConfigurationName="WebULMHostService.WebULMHost")]
    public interface WebULMHost {
                
        [System.ServiceModel.OperationContractAttribute(IsOneWay=false, Action="http://tempuri.org/IWebULMHost/QueryOrdersUser", ReplyAction="http://tempuri.org/IWebULMHost/QueryOrdersUserResponse")]
        bool QueryOrdersUser(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retOrderInfos, long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs);

        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/QueryOrdersUser", ReplyAction="http://tempuri.org/IWebULMHost/QueryOrdersUserResponse")]
        System.IAsyncResult BeginQueryOrdersUser(long userID, byte[] userSecurityToken, WebULMHostQueryLicenseTypeEnum type, string query, byte[] hostIDEncrypted, WebULMHostQueryLicenseFilterEnum filter, WebULMHostPoleEnum pole, WebULMHostQueryLicenseActivationEnum activation, long[] productIDs, System.AsyncCallback callback, object asyncState);
        
        bool EndQueryOrdersUser(out WebULMHostBaseErrorEnum error, out WebULMHostBaseOrderInfo2[] retOrderInfos, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IWebULMHost/RegisterUsersForOrderKey", ReplyAction="http://tempuri.org/IWebULMHost/RegisterUsersForOrderKeyResponse")]
        bool RegisterUsersForOrderKey(out WebULMHostRegisterUsersForOrderKeyErrorEnum error, long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/RegisterUsersForOrderKey", ReplyAction="http://tempuri.org/IWebULMHost/RegisterUsersForOrderKeyResponse")]
        System.IAsyncResult BeginRegisterUsersForOrderKey(long employeeOrUserID, byte[] securityToken, long[] userIDs, string orderKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRegisterUsersForOrderKey(out WebULMHostRegisterUsersForOrderKeyErrorEnum error, System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IWebULMHost/RegisterUserForClientKey", ReplyAction="http://tempuri.org/IWebULMHost/RegisterUserForClientKeyResponse")]
        bool RegisterUserForClientKey(out WebULMHostRegisterUserForClientKeyErrorEnum error, long userID, byte[] userSecurityToken, string clientKey);

        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/RegisterUserForClientKey", ReplyAction="http://tempuri.org/IWebULMHost/RegisterUserForClientKeyResponse")]
        System.IAsyncResult BeginRegisterUserForClientKey(long userID, byte[] userSecurityToken, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRegisterUserForClientKey(out WebULMHostRegisterUserForClientKeyErrorEnum error, System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IWebULMHost/RegisterUserForClientKeyOnBehalfOfCustomer", ReplyAction="http://tempuri.org/IWebULMHost/RegisterUserForClientKeyOnBehalfOfCustomerRespo" +
            "nse")]
        bool RegisterUserForClientKeyOnBehalfOfCustomer(out WebULMHostRegisterUserForClientKeyErrorEnum error, long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/RegisterUserForClientKeyOnBehalfOfCustomer", ReplyAction="http://tempuri.org/IWebULMHost/RegisterUserForClientKeyOnBehalfOfCustomerRespo" +
            "nse")]
        System.IAsyncResult BeginRegisterUserForClientKeyOnBehalfOfCustomer(long employeeID, byte[] employeeSecurityToken, long customerID, string clientKey, System.AsyncCallback callback, object asyncState);
        
        bool EndRegisterUserForClientKeyOnBehalfOfCustomer(out WebULMHostRegisterUserForClientKeyErrorEnum error, System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IWebULMHost/ActivateLicense", ReplyAction="http://tempuri.org/IWebULMHost/ActivateLicenseResponse")]
        bool ActivateLicense(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/ActivateLicense", ReplyAction="http://tempuri.org/IWebULMHost/ActivateLicenseResponse")]
        System.IAsyncResult BeginActivateLicense(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState);
        
        bool EndActivateLicense(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, out byte[] retActiveLicenseContents, System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IWebULMHost/ActivateLicense2", ReplyAction="http://tempuri.org/IWebULMHost/ActivateLicense2Response")]
        bool ActivateLicense2(out WebULMHostActivateLicenseErrorEnum error, out WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/ActivateLicense2", ReplyAction="http://tempuri.org/IWebULMHost/ActivateLicense2Response")]
        System.IAsyncResult BeginActivateLicense2(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState);
        
        bool EndActivateLicense2(out WebULMHostActivateLicenseErrorEnum error, out WebULMHostActiveLicenseInfoEx retActivatedLicenseInfo, System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IWebULMHost/ActivateLicenseOnBehalfOfCustomer", ReplyAction="http://tempuri.org/IWebULMHost/ActivateLicenseOnBehalfOfCustomerResponse" +
            "")]
        bool ActivateLicenseOnBehalfOfCustomer(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/ActivateLicenseOnBehalfOfCustomer", ReplyAction="http://tempuri.org/IWebULMHost/ActivateLicenseOnBehalfOfCustomerResponse" +
            "")]
        System.IAsyncResult BeginActivateLicenseOnBehalfOfCustomer(string clientKey, long employeeID, byte[] employeeSecurityToken, long customerID, byte[] hostIDEncrypted, int numActivations, System.AsyncCallback callback, object asyncState);
        
        bool EndActivateLicenseOnBehalfOfCustomer(out WebULMHostActivateLicenseErrorEnum error, out long retActivatedLicenseID, out string retActivatedLicenseFileName, System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IWebULMHost/DeactivateLicense", ReplyAction="http://tempuri.org/IWebULMHost/DeactivateLicenseResponse")]
        bool DeactivateLicense(out WebULMHostDeactivateLicenseErrorEnum error, out long retDeActivatedLicenseID, out string retFirstActiveLicenseFileOriginalName, string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IWebULMHost/DeactivateLicense", ReplyAction="http://tempuri.org/IWebULMHost/DeactivateLicenseResponse")]
        System.IAsyncResult BeginDeactivateLicense(string clientKey, long userID, byte[] userSecurityToken, byte[] hostIDEncrypted, System.AsyncCallback callback, object asyncState);
        
        bool EndDeactivateLicense(out WebULMHostDeactivateLicenseErrorEnum error, out long retDeActivatedLicenseID, out string retFirstActiveLicenseFileOriginalName, System.IAsyncResult result);
    }
    
}
