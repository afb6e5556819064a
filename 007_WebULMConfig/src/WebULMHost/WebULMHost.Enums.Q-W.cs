namespace WebULMConfig.WebULMHost {
    using System.Runtime.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryUpgradableProductsForProductCodeErrorEnum", Namespace="http://sch" +
        "emas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryUpgradableProductsForProductCodeErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductDoesntExist = 3,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryUserInfoErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryUserInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesntExist = 3,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RegisterUserForClientKeyErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostRegisterUserForClientKeyErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKeyDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserAlreadyRegisteredForClientKey = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 6,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RegisterUsersForOrderKeyErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostRegisterUsersForOrderKeyErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OrderKeyUnknown = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OrderKeyDeleted = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OrderKeyExpired = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PersonalOrderOneUserOnly = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PersonalOrderHasExistingUsers = 7,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RemoveEmployeeCanApproveProductLineErrorEnum", Namespace="http://schem" +
        "as.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostRemoveEmployeeCanApproveProductLineErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OldEmployeeCanApproveDoesntExist = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RemoveEmployeeCanGenerateProductLineErrorEnum", Namespace="http://schem" +
        "as.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostRemoveEmployeeCanGenerateProductLineErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OldEmployeeCanGenerateDoesntExist = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RemoveLicenseTemplateErrorEnum", Namespace="http://schemas.datacontrac" +
        "t.org/2004/07/WebULM")]
    public enum WebULMHostRemoveLicenseTemplateErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseTemplateDoesntExist = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RemoveProductDownloadErrorEnum", Namespace="http://schemas.datacontract" +
        ".org/2004/07/WebULM")]
    public enum WebULMHostRemoveProductDownloadErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DownloadDoesntExist = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RemoveProductErrorEnum", Namespace="http://schemas.datacontract.org/20" +
        "04/07/WebULM")]
    public enum WebULMHostRemoveProductErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductDoesntExist = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RemoveProductUpgradeErrorEnum", Namespace="http://schemas.datacontract" +
        ".org/2004/07/WebULM")]
    public enum WebULMHostRemoveProductUpgradeErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductUpgradeDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RemoveUpgradableProductErrorEnum", Namespace="http://schemas.datacontra" +
        "ct.org/2004/07/WebULM")]
    public enum WebULMHostRemoveUpgradableProductErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UpgradableProductDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.RenewOrderErrorEnum", Namespace="http://schemas.datacontract.org/2004" +
        "/07/WebULM")]
    public enum WebULMHostRenewOrderErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKeyDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKeyNotValidForCustomer = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoRenewalsRemaining = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        RenewalsOnlyWithinOneMonthOfExpiry = 7,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ResetEmployeePasswordErrorEnum", Namespace="http://schemas.datacontra" +
        "ct.org/2004/07/WebULM")]
    public enum WebULMHostResetEmployeePasswordErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ResetAlreadyTriggered = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ResetUserPasswordErrorEnum", Namespace="http://schemas.datacontract.or" +
        "g/2004/07/WebULM")]
    public enum WebULMHostResetUserPasswordErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ResetAlreadyTriggered = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.SendOrderConfirmationErrorEnum", Namespace="http://schemas.datacontrac" +
        "t.org/2004/07/WebULM")]
    public enum WebULMHostSendOrderConfirmationErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKeyDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        FailedRecipients = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.TemporayAuthTypeEnum", Namespace="http://schemas.datacontract.org/200" +
        "4/07/WebULM")]
    public enum WebULMHostTemporayAuthTypeEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmailPIN = 0,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateCustomerInfoErrorEnum", Namespace="http://schemas.datacontract.or" +
        "g/2004/07/WebULM")]
    public enum WebULMHostUpdateCustomerInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerToUpdateDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesNotExist = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        AlternateUserDoesNotExist = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserAlreadyACustomer = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        BadEmailFormat = 8,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateEmployeeInfoErrorEnum", Namespace="http://schemas.datacontract.o" +
        "rg/2004/07/WebULM")]
    public enum WebULMHostUpdateEmployeeInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeToUpdateDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeIsApproverCannotRemoveCanAddCustomerOrOrder = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        BadEmailFormat = 6,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateOrderInfoErrorEnum", Namespace="http://schemas.datacontract.org/" +
        "2004/07/WebULM")]
    public enum WebULMHostUpdateOrderInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OrderDoesntExist = 3,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdatePendingLicenseRequestErrorEnum", Namespace="http://schemas.datac" +
        "ontract.org/2004/07/WebULM")]
    public enum WebULMHostUpdatePendingLicenseRequestErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidPendingRequestID = 5,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateProductDownloadInfoErrorEnum", Namespace="http://schemas.datacont" +
        "ract.org/2004/07/WebULM")]
    public enum WebULMHostUpdateProductDownloadInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DownloadDoesntExist = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateProductInfoErrorEnum", Namespace="http://schemas.datacontract.o" +
        "rg/2004/07/WebULM")]
    public enum WebULMHostUpdateProductInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseXMLIllFormed = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SomeLicensesNotValidForProductLine = 6,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateProductLineInfoErrorEnum", Namespace="http://schemas.datacontract" +
        ".org/2004/07/WebULM")]
    public enum WebULMHostUpdateProductLineInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductLineDoesntExist = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateUpgradableProductInfoErrorEnum", Namespace="http://schemas.datacon" +
        "tract.org/2004/07/WebULM")]
    public enum WebULMHostUpdateUpgradableProductInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UpgradableProductDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProcessesToWatchXMLIllFormed = 5,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UpdateUserInfoErrorEnum", Namespace="http://schemas.datacontract.org/" +
        "2004/07/WebULM")]
    public enum WebULMHostUpdateUserInfoErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserToUpdateDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        BadEmailFormat = 4,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.UserCanDownloadForOrderErrorEnum", Namespace="http://schemas.datacontra" +
        "ct.org/2004/07/WebULM")]
    public enum WebULMHostUserCanDownloadForOrderErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OrderKeyDoesntExist = 3,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.WelcomeNotificationType", Namespace="http://schemas.datacontract.org/" +
        "2004/07/WebULM")]
    public enum WebULMHostWelcomeNotificationType : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeLogin = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserLogin = 1,
    }
}
