namespace WebULMConfig.WebULMHost {
    using System;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostQueryLicenseTypeEnum : int {
        
        Name,
        
        Company,
        
        Product,
        
        ID,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostQueryLicenseFilterEnum : int {
        
        FreeTextDB,
        
        FreeTextAllDBs,
        
        StartWithAllDBs,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostQueryLicenseActivationEnum : int {
        
        Full,
        
        Invalid,
        
        Valid,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostPoleEnum : int {
        
        Full,
        
        Positive,
        
        Negative,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostOrderTypeEnum2 : int {
        
        None,
        
        Full,
        
        Update,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostBaseErrorEnum : int {
        
        None,
        
        Unhandled,
        
        Queued,
        
        Canceled,
        
        NotPayed,
        
        NotConfigurated,
        
        Error,
        
        NotAssociated,
        
        ULMBoxSoftwareExpired,
        
        RemoteHostOffline,
        
        HostAlreadyBound,
        
        CustomerAccessDisallowed,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostAddPendingLicenseRequestErrorEnum : int {
        
        None,
        
        Unhandled,
        
        NotLinked,
        
        AlreadyExists,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public enum WebULMHostUpdatePendingLicenseRequestErrorEnum : int {
        
        None,
        
        Unhandled,
        
        NoEmployee,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public partial class WebULMHostBaseOrderInfo2 : object {
        
        private System.DateTime CreationTimeField;
        
        private System.DateTime AcceptingTimeField;
        
        private System.DateTime PayingTimeField;
        
        private long OrderIDField;
        
        private long CustomerUserIDField;
        
        private long TargetUserIDField;
        
        private long EmployeeUserIDField;
        
        private WebULMHostBaseErrorEnum BaseErrorField;
        
        private long LicenseBoxOrderIDField;
        
        private long ProductOrderIDField;
        
        private string ProductNameField;
        
        private string CompanyNameField;
        
        private string ReceiverNameField;
        
        private string RemoteHostNameField;
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.DateTime CreationTime {
            get {
                return this.CreationTimeField;
            }
            set {
                this.CreationTimeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.DateTime AcceptingTime {
            get {
                return this.AcceptingTimeField;
            }
            set {
                this.AcceptingTimeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.DateTime PayingTime {
            get {
                return this.PayingTimeField;
            }
            set {
                this.PayingTimeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long OrderID {
            get {
                return this.OrderIDField;
            }
            set {
                this.OrderIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long CustomerUserID {
            get {
                return this.CustomerUserIDField;
            }
            set {
                this.CustomerUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long TargetUserID {
            get {
                return this.TargetUserIDField;
            }
            set {
                this.TargetUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long EmployeeUserID {
            get {
                return this.EmployeeUserIDField;
            }
            set {
                this.EmployeeUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public WebULMHostBaseErrorEnum BaseError {
            get {
                return this.BaseErrorField;
            }
            set {
                this.BaseErrorField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long LicenseBoxOrderID {
            get {
                return this.LicenseBoxOrderIDField;
            }
            set {
                this.LicenseBoxOrderIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long ProductOrderID {
            get {
                return this.ProductOrderIDField;
            }
            set {
                this.ProductOrderIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ProductName {
            get {
                return this.ProductNameField;
            }
            set {
                this.ProductNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string CompanyName {
            get {
                return this.CompanyNameField;
            }
            set {
                this.CompanyNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ReceiverName {
            get {
                return this.ReceiverNameField;
            }
            set {
                this.ReceiverNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string RemoteHostName {
            get {
                return this.RemoteHostNameField;
            }
            set {
                this.RemoteHostNameField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public partial class WebULMHostOrderInfo2 : object {
        
        private System.DateTime CreationTimeField;
        
        private System.DateTime AcceptingTimeField;
        
        private System.DateTime PayingTimeField;
        
        private long OrderIDField;
        
        private long CustomerUserIDField;
        
        private long TargetUserIDField;
        
        private long EmployeeUserIDField;
        
        private WebULMHostBaseErrorEnum BaseErrorField;
        
        private long LicenseBoxOrderIDField;
        
        private long ProductOrderIDField;
        
        private string ProductNameField;
        
        private string CompanyNameField;
        
        private string ReceiverNameField;
        
        private string RemoteHostNameField;
        
        private long ProductIDField;
        
        private WebULMHostOrderTypeEnum2 OrderTypeField;
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.DateTime CreationTime {
            get {
                return this.CreationTimeField;
            }
            set {
                this.CreationTimeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.DateTime AcceptingTime {
            get {
                return this.AcceptingTimeField;
            }
            set {
                this.AcceptingTimeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.DateTime PayingTime {
            get {
                return this.PayingTimeField;
            }
            set {
                this.PayingTimeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long OrderID {
            get {
                return this.OrderIDField;
            }
            set {
                this.OrderIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long CustomerUserID {
            get {
                return this.CustomerUserIDField;
            }
            set {
                this.CustomerUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long TargetUserID {
            get {
                return this.TargetUserIDField;
            }
            set {
                this.TargetUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long EmployeeUserID {
            get {
                return this.EmployeeUserIDField;
            }
            set {
                this.EmployeeUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public WebULMHostBaseErrorEnum BaseError {
            get {
                return this.BaseErrorField;
            }
            set {
                this.BaseErrorField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long LicenseBoxOrderID {
            get {
                return this.LicenseBoxOrderIDField;
            }
            set {
                this.LicenseBoxOrderIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long ProductOrderID {
            get {
                return this.ProductOrderIDField;
            }
            set {
                this.ProductOrderIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ProductName {
            get {
                return this.ProductNameField;
            }
            set {
                this.ProductNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string CompanyName {
            get {
                return this.CompanyNameField;
            }
            set {
                this.CompanyNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ReceiverName {
            get {
                return this.ReceiverNameField;
            }
            set {
                this.ReceiverNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string RemoteHostName {
            get {
                return this.RemoteHostNameField;
            }
            set {
                this.RemoteHostNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long ProductID {
            get {
                return this.ProductIDField;
            }
            set {
                this.ProductIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public WebULMHostOrderTypeEnum2 OrderType {
            get {
                return this.OrderTypeField;
            }
            set {
                this.OrderTypeField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.webulm.de")]
    public partial class WebULMHostPendingLicenseRequestInfo : object {
        
        private long EntryIDField;
        
        private long CustomerUserIDField;
        
        private long ProductIDField;
        
        private System.DateTime OrderTimeField;
        
        private WebULMHostOrderTypeEnum2 OrderTypeField;
        
        private string CompanyNameField;
        
        private long EmployeeUserIDField;
        
        private string ProductNameField;
        
        private string UserNameField;
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long EntryID {
            get {
                return this.EntryIDField;
            }
            set {
                this.EntryIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long CustomerUserID {
            get {
                return this.CustomerUserIDField;
            }
            set {
                this.CustomerUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long ProductID {
            get {
                return this.ProductIDField;
            }
            set {
                this.ProductIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.DateTime OrderTime {
            get {
                return this.OrderTimeField;
            }
            set {
                this.OrderTimeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public WebULMHostOrderTypeEnum2 OrderType {
            get {
                return this.OrderTypeField;
            }
            set {
                this.OrderTypeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string CompanyName {
            get {
                return this.CompanyNameField;
            }
            set {
                this.CompanyNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long EmployeeUserID {
            get {
                return this.EmployeeUserIDField;
            }
            set {
                this.EmployeeUserIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ProductName {
            get {
                return this.ProductNameField;
            }
            set {
                this.ProductNameField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string UserName {
            get {
                return this.UserNameField;
            }
            set {
                this.UserNameField = value;
            }
        }
    }
}
