namespace CasaCommand.lanralor.com.WebService._2009._07 {
    [System.Diagnostics.DebuggerStepThrough()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="MediaItem", Namespace="http://LanraLor.com/WebService/2009/07")]
    public class MediaItem : object, System.Runtime.Serialization.IExtensibleDataObject {
        
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        private string ArtworkIDField;
        
        private CasaCommand.lanralor.com.WebService._2009._07.KeyValueElem[] AttributesField;
        
        private string MediaIDField;
        
        private string NameField;
        
        private int TypeField;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public MediaItem() {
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
        public string ArtworkID {
            get {
                return this.ArtworkIDField;
            }
            set {
                if ((object.ReferenceEquals(this.ArtworkIDField, value) != true)) {
                    this.ArtworkIDField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CasaCommand.lanralor.com.WebService._2009._07.KeyValueElem[] Attributes {
            get {
                return this.AttributesField;
            }
            set {
                if ((object.ReferenceEquals(this.AttributesField, value) != true)) {
                    this.AttributesField = value;
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string MediaID {
            get {
                return this.MediaIDField;
            }
            set {
                if ((object.ReferenceEquals(this.MediaIDField, value) != true)) {
                    this.MediaIDField = value;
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
        public int Type {
            get {
                return this.TypeField;
            }
            set {
                if ((this.TypeField.Equals(value) != true)) {
                    this.TypeField = value;
                }
            }
        }
    }
}
