namespace CasaCommand.lanralor.com.WebService._2009._07 {
    [System.Diagnostics.DebuggerStepThrough()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="SystemInfo", Namespace="http://LanraLor.com/WebService/2009/07")]
    public class SystemInfo : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        private int ControllerFeaturesField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.SettingsRange EQSettingsField;
        
        private int NumberOfSourcesField;
        
        private int NumberOfZoneGroupsField;
        
        private int NumberOfZonesField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.SettingsRange VolumeSettingsField;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public SystemInfo() {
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
        public int ControllerFeatures {
            get {
                return this.ControllerFeaturesField;
            }
            set {
                if ((this.ControllerFeaturesField.Equals(value) != true)) {
                    this.ControllerFeaturesField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CasaCommand.lanralor.com.WebService._2009._07.SettingsRange EQSettings {
            get {
                return this.EQSettingsField;
            }
            set {
                if ((object.ReferenceEquals(this.EQSettingsField, value) != true)) {
                    this.EQSettingsField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int NumberOfSources {
            get {
                return this.NumberOfSourcesField;
            }
            set {
                if ((this.NumberOfSourcesField.Equals(value) != true)) {
                    this.NumberOfSourcesField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int NumberOfZoneGroups {
            get {
                return this.NumberOfZoneGroupsField;
            }
            set {
                if ((this.NumberOfZoneGroupsField.Equals(value) != true)) {
                    this.NumberOfZoneGroupsField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int NumberOfZones {
            get {
                return this.NumberOfZonesField;
            }
            set {
                if ((this.NumberOfZonesField.Equals(value) != true)) {
                    this.NumberOfZonesField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CasaCommand.lanralor.com.WebService._2009._07.SettingsRange VolumeSettings {
            get {
                return this.VolumeSettingsField;
            }
            set {
                if ((object.ReferenceEquals(this.VolumeSettingsField, value) != true)) {
                    this.VolumeSettingsField = value;
                }
            }
        }
    }
}
