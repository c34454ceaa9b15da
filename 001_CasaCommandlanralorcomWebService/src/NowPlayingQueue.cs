namespace CasaCommand.lanralor.com.WebService._2009._07 {
    [System.Diagnostics.DebuggerStepThrough()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="NowPlayingQueue", Namespace="http://LanraLor.com/WebService/2009/07")]
    public class NowPlayingQueue : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.MediaItem[] MediaItemsField;
        
        private int QueueCountField;
        
        private int QueueSongIndexField;
        
        private int StartIndexField;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public NowPlayingQueue() {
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
        public CasaCommand.lanralor.com.WebService._2009._07.MediaItem[] MediaItems {
            get {
                return this.MediaItemsField;
            }
            set {
                if ((object.ReferenceEquals(this.MediaItemsField, value) != true)) {
                    this.MediaItemsField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int QueueCount {
            get {
                return this.QueueCountField;
            }
            set {
                if ((this.QueueCountField.Equals(value) != true)) {
                    this.QueueCountField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int QueueSongIndex {
            get {
                return this.QueueSongIndexField;
            }
            set {
                if ((this.QueueSongIndexField.Equals(value) != true)) {
                    this.QueueSongIndexField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int StartIndex {
            get {
                return this.StartIndexField;
            }
            set {
                if ((this.StartIndexField.Equals(value) != true)) {
                    this.StartIndexField = value;
                }
            }
        }
    }
}
