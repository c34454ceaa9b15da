namespace CasaCommand.lanralor.com.WebService._2009._07 {
    [System.Diagnostics.DebuggerStepThrough()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="ApplicationInfo", Namespace="http://LanraLor.com/WebService/2009/07")]
    public class ApplicationInfo : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        private string LanraLorVersionField;
        
        private bool InitCompleteField;
        
        private string InitPhaseField;
        
        private int InitProgressField;
        
        private bool LicenseValidField;
        
        private string WebServicesVersionField;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public ApplicationInfo() {
        }
        
        public System.Runtime.Serialization.ExtensionDataObject ExtensionData {
            get {
                return this.extensionDataField;
            }
            set {
                this.extensionDataField = value;
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string LanraLorVersion {
            get {
                return this.LanraLorVersionField;
            }
            set {
                if ((object.ReferenceEquals(this.LanraLorVersionField, value) != true)) {
                    this.LanraLorVersionField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool InitComplete {
            get {
                return this.InitCompleteField;
            }
            set {
                if ((this.InitCompleteField.Equals(value) != true)) {
                    this.InitCompleteField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InitPhase {
            get {
                return this.InitPhaseField;
            }
            set {
                if ((object.ReferenceEquals(this.InitPhaseField, value) != true)) {
                    this.InitPhaseField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int InitProgress {
            get {
                return this.InitProgressField;
            }
            set {
                if ((this.InitProgressField.Equals(value) != true)) {
                    this.InitProgressField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool LicenseValid {
            get {
                return this.LicenseValidField;
            }
            set {
                if ((this.LicenseValidField.Equals(value) != true)) {
                    this.LicenseValidField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string WebServicesVersion {
            get {
                return this.WebServicesVersionField;
            }
            set {
                if ((object.ReferenceEquals(this.WebServicesVersionField, value) != true)) {
                    this.WebServicesVersionField = value;
                }
            }
        }
    }
}
