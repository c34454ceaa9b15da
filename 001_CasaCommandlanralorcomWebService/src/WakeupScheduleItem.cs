namespace CasaCommand.lanralor.com.WebService._2009._07 {
    [System.Diagnostics.DebuggerStepThrough()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="WakeupScheduleItem", Namespace="http://LanraLor.com/WebService/2009/07")]
    public class WakeupScheduleItem : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        private int DaysOfTheWeekField;
        
        private bool EnabledField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.TimeSetting EndTimeField;
        
        private string NameField;
        
        private string PlaylistIDField;
        
        private int SourceIDField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.TimeSetting StartTimeField;
        
        private int VolumeField;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public WakeupScheduleItem() {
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
        public int DaysOfTheWeek {
            get {
                return this.DaysOfTheWeekField;
            }
            set {
                if ((this.DaysOfTheWeekField.Equals(value) != true)) {
                    this.DaysOfTheWeekField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool Enabled {
            get {
                return this.EnabledField;
            }
            set {
                if ((this.EnabledField.Equals(value) != true)) {
                    this.EnabledField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CasaCommand.lanralor.com.WebService._2009._07.TimeSetting EndTime {
            get {
                return this.EndTimeField;
            }
            set {
                if ((object.ReferenceEquals(this.EndTimeField, value) != true)) {
                    this.EndTimeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Name {
            get {
                return this.NameField;
            }
            set {
                if ((object.ReferenceEquals(this.NameField, value) != true)) {
                    this.NameField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string PlaylistID {
            get {
                return this.PlaylistIDField;
            }
            set {
                if ((object.ReferenceEquals(this.PlaylistIDField, value) != true)) {
                    this.PlaylistIDField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int SourceID {
            get {
                return this.SourceIDField;
            }
            set {
                if ((this.SourceIDField.Equals(value) != true)) {
                    this.SourceIDField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CasaCommand.lanralor.com.WebService._2009._07.TimeSetting StartTime {
            get {
                return this.StartTimeField;
            }
            set {
                if ((object.ReferenceEquals(this.StartTimeField, value) != true)) {
                    this.StartTimeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int Volume {
            get {
                return this.VolumeField;
            }
            set {
                if ((this.VolumeField.Equals(value) != true)) {
                    this.VolumeField = value;
                }
            }
        }
    }
}
