namespace CasaCommand.lanralor.com.WebService._2009._07 {
    [System.Diagnostics.DebuggerStepThrough()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="ZoneGroupItem", Namespace="http://LanraLor.com/WebService/2009/07")]
    public class ZoneGroupItem : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        private bool KeypadLockField;
        
        private bool MasterField;
        
        private int VolumeAdjustmentField;
        
        private int ZoneIDField;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public ZoneGroupItem() {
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
        public bool KeypadLock {
            get {
                return this.KeypadLockField;
            }
            set {
                if ((this.KeypadLockField.Equals(value) != true)) {
                    this.KeypadLockField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool Master {
            get {
                return this.MasterField;
            }
            set {
                if ((this.MasterField.Equals(value) != true)) {
                    this.MasterField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int VolumeAdjustment {
            get {
                return this.VolumeAdjustmentField;
            }
            set {
                if ((this.VolumeAdjustmentField.Equals(value) != true)) {
                    this.VolumeAdjustmentField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int ZoneID {
            get {
                return this.ZoneIDField;
            }
            set {
                if ((this.ZoneIDField.Equals(value) != true)) {
                    this.ZoneIDField = value;
                }
            }
        }
    }
}
