namespace CasaCommand.lanralor.com.WebService._2009._07 {
    [System.Diagnostics.DebuggerStepThrough()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="ZoneInfo", Namespace="http://LanraLor.com/WebService/2009/07")]
    public class ZoneInfo : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        private int BalanceField;
        
        private int BassField;
        
        private bool DNDField;
        
        private int EnableMuteOrPageField;
        
        private int EnabledSourcesField;
        
        private bool HiddenField;
        
        private bool IsSourceLockedField;
        
        private bool IsSourceSharedField;
        
        private bool KeypadLockField;
        
        private bool LoudnessField;
        
        private bool MasterModeField;
        
        private int MaxVolumeField;
        
        private bool MuteField;
        
        private string NameField;
        
        private int PageVolumeField;
        
        private bool PartyModeField;
        
        private bool PowerField;
        
        private int PowerOnVolumeField;
        
        private bool ResetPowerOnVolumeField;
        
        private bool SleepEnabledField;
        
        private int SleepEventScheduleField;
        
        private int SourceIDField;
        
        private int TrebleField;
        
        private int VolumeField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.WakeupScheduleItem[] WakeupEventScheduleField;
        
        private bool WakeupScheduledField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.ZoneGroupItem[] ZoneGroupInfoField;
        
        private int ZoneIDField;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public ZoneInfo() {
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
        public int Balance {
            get {
                return this.BalanceField;
            }
            set {
                if ((this.BalanceField.Equals(value) != true)) {
                    this.BalanceField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int Bass {
            get {
                return this.BassField;
            }
            set {
                if ((this.BassField.Equals(value) != true)) {
                    this.BassField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool DND {
            get {
                return this.DNDField;
            }
            set {
                if ((this.DNDField.Equals(value) != true)) {
                    this.DNDField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int EnableMuteOrPage {
            get {
                return this.EnableMuteOrPageField;
            }
            set {
                if ((this.EnableMuteOrPageField.Equals(value) != true)) {
                    this.EnableMuteOrPageField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int EnabledSources {
            get {
                return this.EnabledSourcesField;
            }
            set {
                if ((this.EnabledSourcesField.Equals(value) != true)) {
                    this.EnabledSourcesField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool Hidden {
            get {
                return this.HiddenField;
            }
            set {
                if ((this.HiddenField.Equals(value) != true)) {
                    this.HiddenField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool IsSourceLocked {
            get {
                return this.IsSourceLockedField;
            }
            set {
                if ((this.IsSourceLockedField.Equals(value) != true)) {
                    this.IsSourceLockedField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool IsSourceShared {
            get {
                return this.IsSourceSharedField;
            }
            set {
                if ((this.IsSourceSharedField.Equals(value) != true)) {
                    this.IsSourceSharedField = value;
                }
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
        public bool Loudness {
            get {
                return this.LoudnessField;
            }
            set {
                if ((this.LoudnessField.Equals(value) != true)) {
                    this.LoudnessField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool MasterMode {
            get {
                return this.MasterModeField;
            }
            set {
                if ((this.MasterModeField.Equals(value) != true)) {
                    this.MasterModeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int MaxVolume {
            get {
                return this.MaxVolumeField;
            }
            set {
                if ((this.MaxVolumeField.Equals(value) != true)) {
                    this.MaxVolumeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool Mute {
            get {
                return this.MuteField;
            }
            set {
                if ((this.MuteField.Equals(value) != true)) {
                    this.MuteField = value;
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
        public int PageVolume {
            get {
                return this.PageVolumeField;
            }
            set {
                if ((this.PageVolumeField.Equals(value) != true)) {
                    this.PageVolumeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool PartyMode {
            get {
                return this.PartyModeField;
            }
            set {
                if ((this.PartyModeField.Equals(value) != true)) {
                    this.PartyModeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool Power {
            get {
                return this.PowerField;
            }
            set {
                if ((this.PowerField.Equals(value) != true)) {
                    this.PowerField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int PowerOnVolume {
            get {
                return this.PowerOnVolumeField;
            }
            set {
                if ((this.PowerOnVolumeField.Equals(value) != true)) {
                    this.PowerOnVolumeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool ResetPowerOnVolume {
            get {
                return this.ResetPowerOnVolumeField;
            }
            set {
                if ((this.ResetPowerOnVolumeField.Equals(value) != true)) {
                    this.ResetPowerOnVolumeField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool SleepEnabled {
            get {
                return this.SleepEnabledField;
            }
            set {
                if ((this.SleepEnabledField.Equals(value) != true)) {
                    this.SleepEnabledField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int SleepEventSchedule {
            get {
                return this.SleepEventScheduleField;
            }
            set {
                if ((this.SleepEventScheduleField.Equals(value) != true)) {
                    this.SleepEventScheduleField = value;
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
        public int Treble {
            get {
                return this.TrebleField;
            }
            set {
                if ((this.TrebleField.Equals(value) != true)) {
                    this.TrebleField = value;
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
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CasaCommand.lanralor.com.WebService._2009._07.WakeupScheduleItem[] WakeupEventSchedule {
            get {
                return this.WakeupEventScheduleField;
            }
            set {
                if ((object.ReferenceEquals(this.WakeupEventScheduleField, value) != true)) {
                    this.WakeupEventScheduleField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public bool WakeupScheduled {
            get {
                return this.WakeupScheduledField;
            }
            set {
                if ((this.WakeupScheduledField.Equals(value) != true)) {
                    this.WakeupScheduledField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CasaCommand.lanralor.com.WebService._2009._07.ZoneGroupItem[] ZoneGroupInfo {
            get {
                return this.ZoneGroupInfoField;
            }
            set {
                if ((object.ReferenceEquals(this.ZoneGroupInfoField, value) != true)) {
                    this.ZoneGroupInfoField = value;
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
