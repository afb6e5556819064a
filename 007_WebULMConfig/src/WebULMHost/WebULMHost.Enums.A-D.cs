namespace WebULMConfig.WebULMHost {
    using System.Runtime.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ActivateLicenseErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostActivateLicenseErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKeyDoesntExist = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserNotRegisteredForClientKey = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseAlreadyActivated = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseExpired = 8,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NotEnoughActivationsAvailable = 9,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NotEnoughDaysRemaining = 10,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserLockedForSingleBucketsOnly = 11,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OnlyOneActivationPermitted = 12,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoVMNetworkActivation = 13,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoVMStandaloneActivation = 14,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ChildOrderDeactivated = 15,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddCustomerErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddCustomerErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserEmailAddressExists = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerNameExists = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SiebelNumExists = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        BadEmailFormat = 8,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddDownloadFileErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddDownloadFileErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddEmployeeCanApproveProductLineErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddEmployeeCanApproveProductLineErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NewEmployeeCanApproveAlreadyExists = 4,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddEmployeeCanGenerateProductLineErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddEmployeeCanGenerateProductLineErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NewEmployeeCanGenerateAlreadyExists = 4,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddEmployeeErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddEmployeeErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NewEmployeeExists = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        BadEmailFormat = 5,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddLicenseNamespaceErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddLicenseNamespaceErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseNamespaceExists = 4,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddLicenseTemplateErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddLicenseTemplateErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseTemplateExists = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseTemplateDuplicateName = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseXMLIllFormed = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SomeLicensesNotValidForProductLine = 7,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddOrUpdateOrderAttachmentErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddOrUpdateOrderAttachmentErrorEnum : int {
        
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
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddOrderErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddOrderErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseXMLIllFormed = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductNotAllowed = 6,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddPendingLicenseRequestErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddPendingLicenseRequestErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductDoesntExist = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        RequestAlreadyPending = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        RequestPreviouslyDenied = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoncommercialProductOrderDuplicate = 8,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PartnerNameDoesntExist = 9,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductNotAllowed = 10,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddProductDownloadErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddProductDownloadErrorEnum : int {
        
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
        DownloadFileDoesntExist = 5,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddProductErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddProductErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductExists = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductDuplicateName = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseXMLIllFormed = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        SomeLicensesNotValidForProductLine = 7,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddProductLineErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddProductLineErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProductLineExists = 4,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddProductUpgradeErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddProductUpgradeErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UpgradableProductDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DuplicateNameAndVersion = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidProductCode = 5,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddUpgradableProductErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddUpgradableProductErrorEnum : int {
        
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
        DuplicateNameAndVersion = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DuplicateProductCode = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidProductCode = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ProcessesToWatchXMLIllFormed = 8,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AddUserErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAddUserErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidHumanInteractionProof = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserEmailExists = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKeyDoesntExist = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        BadEmailFormat = 7,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ApprovePendingLicenseRequestErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostApprovePendingLicenseRequestErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PendingLicenseRequestDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PendingLicenseRequestAlreadyApproved = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PendingLicenseRequestAlreadyDenied = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DuplicateCustomer = 7,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AssociateLicenseNamespaceWithProductLineErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAssociateLicenseNamespaceWithProductLineErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseNamespaceAlreadyAssociatedWithProductLine = 4,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.AuthCodeErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostAuthCodeErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        RequiresElevation = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ExistingAuthSeed = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        BadAuthCode = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        RepeatAuthAttempt = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoAuthInTransit = 8,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoCommittingPIN = 9,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        FailedToEmailPIN = 10,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.BaseErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostBaseErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ChangeEmployeePasswordErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostChangeEmployeePasswordErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeLockedOut = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OldPasswordIncorrect = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidPasswordFormat = 6,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ChangeUserPasswordErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostChangeUserPasswordErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserLockedOut = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        OldPasswordIncorrect = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidPasswordFormat = 6,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.CheckComponentVersionErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostCheckComponentVersionErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UnknownComponentName = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        IncompatibleUpgrade = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        FailedToGenerateCloudURI = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NewVersion = 6,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ChildOrdersErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostChildOrdersErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoSuchParentOrder = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoSuchChildOrder = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DeletedOrder = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoChildOrders = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        TooManyChildOrders = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UserNotAdminOnOrder = 7,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 8,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ConcatenateLicensesErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostConcatenateLicensesErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseXMLIllFormed = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmptyLicense = 4,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.CountriesAndPolesErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostCountriesAndPolesErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        FailedToLoad = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        CountryDoesntExist = 4,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.CustomerAllowedProductsErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostCustomerAllowedProductsErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        UnknownCustomer = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoRestriction = 5,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.CustomerInfoType", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostCustomerInfoType : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Slim = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Full = 2,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.CustomerTypeEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostCustomerTypeEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Academic = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Evaluation = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Commercial = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DevPartner = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ChannelPartner = 5,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DeactivateLicenseErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostDeactivateLicenseErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKeyDoesntExist = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        NoDeactivatingEvaluationLicenses = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseNotActive = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        LicenseAlreadyDeactivated = 6,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DenyPendingLicenseRequestErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostDenyPendingLicenseRequestErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PendingLicenseRequestDoesntExist = 4,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PendingLicenseRequestAlreadyApproved = 5,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        PendingLicenseRequestAlreadyDenied = 6,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        FailedRecipients = 7,
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DownloadActiveLicenseFileErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostDownloadActiveLicenseFileErrorEnum : int {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        ActiveLicenseDoesntExist = 3,
    }
}
