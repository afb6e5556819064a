/*
 * Declares the data-contract enumerations exchanged with the WebULM service: error codes for each
 * kind of request, classifications for events, orders and regions, and bit-flag filters. Each
 * type's DataContractAttribute fixes its wire name and namespace. Each member's
 * EnumMemberAttribute has no explicit Value, so the serializer writes and reads the member name
 * itself. Renaming a member or type therefore changes the XML, while the numbers matter only to
 * code that casts, compares or stores them as integers. A number that matches no member cannot be
 * serialized. Three types carry FlagsAttribute, and their combined values are written as
 * space-separated member names.
 */
namespace WebULMConfig.WebULMHost {
    /// <summary>
    /// The enumeration is used to classify errors for download availability inquiries
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DownloadAvailableErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostDownloadAvailableErrorEnum {
        
        /// <summary>
        /// Zero is what a default-initialized field of this type holds, so a result whose error was
        /// never assigned reads as None. Keeping None at 0 preserves that default.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        /// <summary>
        /// DatabaseError is 1 and InvalidSecurityToken is 2 here, as in many sibling error enums
        /// but not all of them. The download-event error enum puts ExceptionError at 2, so casting
        /// numbers between error enums is not safe in general.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// Serialized as the name OrderKeyDoesntExist. The download-event error enum spells its
        /// counterpart OrderKeyDoesNotExist, and because names are the wire form, the two spellings
        /// are distinct contract values.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        OrderKeyDoesntExist = 3,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DownloadNotFound = 4,
        
        /// <summary>
        /// Highest value, 5. Any larger number cast into this type is undefined, and the
        /// data-contract serializer refuses to write it.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        NoDownloadsRemaining = 5,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for download event logging
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DownloadEventErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostDownloadEventErrorEnum {
        
        /// <summary>
        /// Also the default value, so an event error that was never set serializes as None.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        /// <summary>
        /// ExceptionError takes 2, which shifts InvalidSecurityToken to 3 and the two not-found
        /// codes to 4 and 5. A numeric 2 therefore means an exception here but a security-token
        /// error in most sibling error enums.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ExceptionError = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 3,
        
        /// <summary>
        /// Spelled DoesNotExist rather than the Doesnt form used in the other error enums. That
        /// spelling is exactly what goes over the wire.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        OrderKeyDoesNotExist = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DownloadDoesNotExist = 5,
    }
    
    /// <summary>
    /// The enumeration is used to classify logged download events
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DownloadEventTypesEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostDownloadEventTypesEnum {
        
        /// <summary>
        /// Unknown holds 0, so an event whose type was never set reads and serializes as Unknown
        /// rather than Commencing.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        /// <summary>
        /// The values run 1 through 5 with no gaps. The serializer writes names, so these numbers
        /// matter only where the type is compared or stored as an integer.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Commencing = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Resume = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        RestartFromPrevious = 3,
        
        /// <summary>
        /// Error is 4 and sits before Completed at 5. A check such as value &gt;= Error would match
        /// both members.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Error = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Completed = 5,
    }
    
    /// <summary>
    /// The enumeration specifies what the client should do with the downloaded file
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DownloadFileActionEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostDownloadFileActionEnum {
        
        /// <summary>
        /// None is 0 and therefore the default, so a file entry whose action was never assigned
        /// asks for no follow-up.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        LaunchAfterDownload = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ExpandAfterDownload = 2,
        
        /// <summary>
        /// 3 equals LaunchAfterDownload (1) OR ExpandAfterDownload (2), but the type has no
        /// FlagsAttribute. The serializer writes 3 only as the single name
        /// ExpandAndLaunchAfterDownload, and it can do so only because this member exists.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ExpandAndLaunchAfterDownload = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for order attachment download requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DownloadOrderAttachmentErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostDownloadOrderAttachmentErrorEnum {
        
        /// <summary>
        /// Default and no-error value for attachment download results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        /// <summary>
        /// InvalidSecurityToken at 2 matches the common numbering used by most sibling error enums.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// OrderAttachmentDoesntExist is the highest value, 3. Nothing above 3 can be serialized
        /// for this type.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        OrderAttachmentDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to class outbox items resulting from download requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.DownloadOutboxResultEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostDownloadOutboxResultEnum {
        
        /// <summary>
        /// In this type Unknown, not None, holds 0. A default outbox result therefore reads as
        /// Unknown, and None is the explicit value 1.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        /// <summary>
        /// None, One and More are the consecutive values 1 to 3. An integer comparison such as
        /// value &gt;= One would also admit Busy (4) and FileNotFound (5).
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        One = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        More = 3,
        
        /// <summary>
        /// Busy and FileNotFound come after the three count-like members. Adding members between
        /// them would renumber these two for any code that stores the integer.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Busy = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        FileNotFound = 5,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for email license requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.EmailActiveLicenseFileErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostEmailActiveLicenseFileErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for email license results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// Unknown sits at 3 in the middle of the list, not at 0, so the default is still None. The
        /// diagnostic-log error enum uses 4 for Unknown and 3 for EmployeeInsufficientPrivilege,
        /// which is the reverse of the numbers here.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 3,
        
        /// <summary>
        /// EmployeeInsufficientPrivilege is 4 in this type. The same name has a different number in
        /// the diagnostic-log and namespace-query error enums.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ActiveLicenseDoesntExist = 5,
        
        /// <summary>
        /// FailedRecipients, 6, is the highest code. Numbers 7 and up are undefined here and cannot
        /// be written by the serializer.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        FailedRecipients = 6,
    }
    
    /// <summary>
    /// The enumeration defines classes of help topics
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.EnumerateHelpTypesEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostEnumerateHelpTypesEnum {
        
        /// <summary>
        /// There is no None member, so 0 is Customer and an unset help type reads as Customer.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Customer = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Employee = 1,
        
        /// <summary>
        /// App is 2, the highest of the three help classes.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        App = 2,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for diagnostic log content requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.GetDiagnosticLogContentsErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostGetDiagnosticLogContentsErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for diagnostic log requests.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// EmployeeInsufficientPrivilege is 3 and Unknown is 4 here. The email-license error enum
        /// swaps those two numbers, so the wire names agree between the types while integer casts
        /// do not.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 4,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for mail routing options requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.GetMailRoutingInfoErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostGetMailRoutingInfoErrorEnum {
        
        /// <summary>
        /// This type has only two members, so DatabaseError is the only failure it can express. Any
        /// other number cast here cannot be serialized.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for order information requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.GetOrderInfoErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostGetOrderInfoErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for order information results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// OrderDoesntExist is 3, with the same name and number as in the attachments-for-order
        /// error enum.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        OrderDoesntExist = 3,
    }
    
    /// <summary>
    /// This enumeration is used to either point the installer to the default or parent installation
    /// directory
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.InstallDirectoryTypeEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostInstallDirectoryTypeEnum {
        
        /// <summary>
        /// InheritParentInstallDirectory, not UseDefault, holds 0. A field left at its default
        /// therefore selects the parent directory, and UseDefault has to be assigned explicitly.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InheritParentInstallDirectory = 0,
        
        /// <summary>
        /// UseDefault is 1, the only other value. The type has no FlagsAttribute, so the two
        /// members are alternatives rather than combinable bits.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UseDefault = 1,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for employee lockout requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.LockOutEmployeeErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostLockOutEmployeeErrorEnum {
        
        /// <summary>
        /// The employee lockout codes mirror the user lockout codes number for number. Only member
        /// 3 differs in name, EmployeeDoesntExist versus UserDoesntExist, so a numeric cast between
        /// the two types changes the wire name.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for user lockout requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.LockOutUserErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostLockOutUserErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for user lockout results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// UserDoesntExist is 3, the highest value here.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for employee login requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.LoginEmployeeErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostLoginEmployeeErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for employee login results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// Values 3 through 6 cover the account-state and password failures, with the same numbers
        /// as the user and partner login enums but Employee-prefixed names.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeDoesntExist = 3,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeLockedOut = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeDisabled = 5,
        
        /// <summary>
        /// BadPassword is 6 in all three login error enums.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        BadPassword = 6,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for partner user login requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.LoginPartnerUserErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostLoginPartnerUserErrorEnum {
        
        /// <summary>
        /// Members 0 through 6 carry the same names and numbers as the user-login error enum, so
        /// those seven codes map across by number.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesntExist = 3,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserLockedOut = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserDisabled = 5,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        BadPassword = 6,
        
        /// <summary>
        /// Values 7 to 9 exist only in the partner-login type. Casting one of them into the
        /// user-login error enum yields an undefined value that the serializer rejects.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UnknownCompanyName = 7,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        NotAPartnerCompany = 8,
        
        /// <summary>
        /// UserNotAssociatedWithPartnerCompany, 9, is the highest code.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserNotAssociatedWithPartnerCompany = 9,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for user login requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.LoginUserErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostLoginUserErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for user login results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserDoesntExist = 3,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserLockedOut = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserDisabled = 5,
        
        /// <summary>
        /// BadPassword is 6 and the highest value here. Partner-login codes 7, 8 and 9 have no
        /// counterpart in this type.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        BadPassword = 6,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for employee permission modification requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ModifyEmployeePermissionsErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostModifyEmployeePermissionsErrorEnum {
        
        /// <summary>
        /// Same layout as the employee lockout enum: None, DatabaseError, InvalidSecurityToken,
        /// then EmployeeDoesntExist at 3.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify order request types
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.OrderTypeEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostOrderTypeEnum {
        
        /// <summary>
        /// Standard is 0 and so the default order type.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Standard = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Academic = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Evaluation = 2,
        
        /// <summary>
        /// Prepaid, 3, ends this four-member type. The second order-type enum repeats 0 to 3 with
        /// identical names, so those four values convert by cast.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Prepaid = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify order request types
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.OrderTypeEnum2", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostOrderTypeEnum2 {
        
        /// <summary>
        /// Standard at 0 is again the default, matching the first order-type enum.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Standard = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Academic = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Evaluation = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Prepaid = 3,
        
        /// <summary>
        /// Values 4 through 10 exist only in this type. Casting Preview (4) to the four-member
        /// order-type enum gives an undefined value that cannot be serialized.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Preview = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DownloadOnly = 5,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Beta = 6,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Personal = 7,
        
        /// <summary>
        /// DevPartner is 8, one below PublicDownload. The numbers are sequential, not bit flags,
        /// because the type has no FlagsAttribute.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DevPartner = 8,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        PublicDownload = 9,
        
        /// <summary>
        /// ChannelPartner, 10, is the highest order type.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ChannelPartner = 10,
    }
    
    /// <summary>
    /// The enumeration is used to classify pending license request statuses
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.PendingLicenseRequestStatusEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostPendingLicenseRequestStatusEnum {
        
        /// <summary>
        /// Unknown at 0 is the default, so a request status that was never set is neither Submitted
        /// nor InProgress.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Submitted = 1,
        
        /// <summary>
        /// InProgress is 2, the highest status. There are no members for later states.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InProgress = 2,
    }
    
    /// <summary>
    /// The enumeration is used to classify corporate sales regions
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.PoleEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostPoleEnum {
        
        /// <summary>
        /// Unknown at 0 is the default region.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unknown = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Americas = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EMEA = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        AP = 3,
        
        /// <summary>
        /// All is its own value, 4, and not a combination of the regions. Without FlagsAttribute,
        /// Americas | EMEA evaluates to 3, which is AP.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        All = 4,
    }
    
    /// <summary>
    /// The enumeration is used to classify product flag states
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.ProductFlags", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.FlagsAttribute()]
    public enum WebULMHostProductFlags : long {
        
        /// <summary>
        /// The underlying type is long, and the members are powers of two that combine with bitwise
        /// OR. None, 0, is written as the single name None.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        /// <summary>
        /// Unused takes bit value 1, so ApplyOnline and Activating sit at 2 and 4. A value of 6
        /// serializes as the names ApplyOnline and Activating separated by a space.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unused = 1,
        
        /// <summary>
        /// These bits differ from the license filter enum, where IsApplyOnline is 8192 and
        /// IsActivating is 4096. Moving between the two types needs a member-by-member mapping, not
        /// a cast.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ApplyOnline = 2,
        
        /// <summary>
        /// Activating, 4, is the highest defined bit. A value with any bit above 4 set cannot be
        /// expressed in member names, so serialization rejects it.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Activating = 4,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for approvable products requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryApprovableProductsErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryApprovableProductsErrorEnum {
        
        /// <summary>
        /// This type has only the three common codes, with no not-found member.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for order attachments for order requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryAttachmentsForOrderErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryAttachmentsForOrderErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for attachment query results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// Same number, 3, and same name as the order-info error enum's OrderDoesntExist.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        OrderDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for customer information requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryCustomerInfoErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryCustomerInfoErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for customer information results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerDoesntExist = 3,
        
        /// <summary>
        /// OutOfRangeID is 4 and appears only in this type, after CustomerDoesntExist at 3.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        OutOfRangeID = 4,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for download file queries
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryDownloadFilesErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostQueryDownloadFilesErrorEnum {
        
        /// <summary>
        /// Three members only, so numbers above 2 are undefined for this type.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for employee information requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryEmployeeInfoErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostQueryEmployeeInfoErrorEnum {
        
        /// <summary>
        /// Same numbering as the other employee error enums, with EmployeeDoesntExist at 3.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to specify download activation inquiries
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryLicenseActivationEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostQueryLicenseActivationEnum {
        
        /// <summary>
        /// Any is 0, so an activation filter that was never set reads as Any.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Any = 0,
        
        /// <summary>
        /// The members are sequential choices 1 to 4 rather than bits, because the type has no
        /// FlagsAttribute. Only one can be selected at a time.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Activated = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Unactivated = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Downloaded = 3,
        
        /// <summary>
        /// NoDownloads, 4, is the highest choice.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        NoDownloads = 4,
    }
    
    /// <summary>
    /// The enumeration assigns bit masks for filterable license information columns
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryLicenseFilterEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.FlagsAttribute()]
    public enum WebULMHostQueryLicenseFilterEnum {
        
        /// <summary>
        /// None is 0, and a filter is the OR of the bits below. For example, Academic | Evaluation
        /// | NotExpired = 2 + 4 + 8 = 14, which serializes as those three names separated by
        /// spaces.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        PendingExpiration90Days = 1,
        
        /// <summary>
        /// The bit values do not line up with the order-type enums. Casting the order type
        /// Evaluation, whose value is 2, to this type gives Academic.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Academic = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Evaluation = 4,
        
        /// <summary>
        /// NotExpired, 8, is a plain bit like the others. Combining it with PendingExpiration90Days
        /// gives 9.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        NotExpired = 8,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Prepaid = 16,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Preview = 32,
        
        /// <summary>
        /// DownloadOnly is 64 here but 5 in the second order-type enum, so converting an order type
        /// into a filter requires an explicit mapping.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DownloadOnly = 64,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Beta = 128,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Personal = 256,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        Partner = 512,
        
        /// <summary>
        /// From IsRestricted at 1024 onward, the bits name license attributes rather than order
        /// types.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        IsRestricted = 1024,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        IsCustom = 2048,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        IsActivating = 4096,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        IsApplyOnline = 8192,
        
        /// <summary>
        /// HasDownload is the highest bit, 16384. All fifteen bits together sum to 32767, well
        /// within the default int underlying type.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        HasDownload = 16384,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for accessible namespace queries
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryLicenseNamespacesErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryLicenseNamespacesErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for namespace query results.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// EmployeeInsufficientPrivilege is 3 here, as in the diagnostic-log error enum but unlike
        /// the email-license error enum, where it is 4.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for accessible namespace queries for product line
    /// requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryLicenseNamespacesForProductLineErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryLicenseNamespacesForProductLineErrorEnum {
        
        /// <summary>
        /// This type extends the namespace query error codes 0 to 3 with the same names and
        /// numbers.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        EmployeeInsufficientPrivilege = 3,
        
        /// <summary>
        /// ProductLineDoesntExist is 4 here because the privilege error takes 3. The
        /// license-template and product-for-product-line error enums give the same name the number
        /// 3.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ProductLineDoesntExist = 4,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for license templates for product line requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryLicenseTemplatesForProductLineErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostQueryLicenseTemplatesForProductLineErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for license template queries.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// ProductLineDoesntExist is 3 here, one lower than in the namespaces-for-product-line
        /// error enum.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ProductLineDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to mark the type of license template
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryLicenseTypeEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.FlagsAttribute()]
    public enum WebULMHostQueryLicenseTypeEnum {
        
        /// <summary>
        /// None is 0, and the bits below combine freely. For example, CustomerEmail | UserEmail = 2
        /// + 4 = 6.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        /// <summary>
        /// CustomerNameAndDescription takes the lowest bit, 1. All six bits set together total 63.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerNameAndDescription = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        CustomerEmail = 2,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UserEmail = 4,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ClientKey = 8,
        
        /// <summary>
        /// HostID is 16, one bit below OrderComments at 32, the highest member.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        HostID = 16,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        OrderComments = 32,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for pending license requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryPendingLicenseRequestsForApprovalErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryPendingLicenseRequestsForApprovalErrorEnum {
        
        /// <summary>
        /// Three codes only, the common None, DatabaseError and InvalidSecurityToken.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for product download queries for a product
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryProductDownloadsForProductErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostQueryProductDownloadsForProductErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for product download queries.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// ProductDoesntExist is 3, following the common pattern of placing the first not-found
        /// code after InvalidSecurityToken.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ProductDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for upgrade library query requests
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryProductUpgradesByParentProductCodeErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostQueryProductUpgradesByParentProductCodeErrorEnum {
        
        /// <summary>
        /// This type has no InvalidSecurityToken member, so ProductCodeDoesntExist takes 2. In most
        /// sibling error enums, 2 means a token error.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ProductCodeDoesntExist = 2,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for upgrade library query requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryProductUpgradesErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryProductUpgradesErrorEnum {
        
        /// <summary>
        /// Only None and DatabaseError are defined, so any other number cast here cannot be
        /// serialized.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for product upgrade queries for an upgradable product
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryProductUpgradesForUpgradableProductErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum WebULMHostQueryProductUpgradesForUpgradableProductErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for upgrade queries on one upgradable product.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        /// <summary>
        /// As in the parent-product-code type, the absence of a token error puts the not-found code
        /// UpgradableProductDoesntExist at 2.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        UpgradableProductDoesntExist = 2,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for product queries for product line
    /// requests
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryProductsForProductLineErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryProductsForProductLineErrorEnum {
        
        /// <summary>
        /// None at 0 is the default for product-line product queries.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        InvalidSecurityToken = 2,
        
        /// <summary>
        /// ProductLineDoesntExist is 3, matching the license-template error enum's number for the
        /// same name.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        ProductLineDoesntExist = 3,
    }
    
    /// <summary>
    /// The enumeration is used to classify errors for queries for products that can be upgraded (all products in the DB)
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [global::System.Runtime.Serialization.DataContractAttribute(Name="WebULMHost.QueryUpgradableProductsErrorEnum", Namespace="http://schemas.datacontract.org/2004/07/WebULM")]
    public enum WebULMHostQueryUpgradableProductsErrorEnum {
        
        /// <summary>
        /// This type has two members, like the upgrade-library error enum, so only None and
        /// DatabaseError are valid values.
        /// </summary>
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        None = 0,
        
        [global::System.Runtime.Serialization.EnumMemberAttribute()]
        DatabaseError = 1,
    }
}
