
''' <summary>
''' Defines the data contracts that carry zone settings, wake-up schedules, group membership and
''' artwork images between a client and a web service, all under one shared contract namespace.
''' ZoneInfo is the root of the nested graph. It holds arrays of WakeupScheduleItem and
''' ZoneGroupItem, and each WakeupScheduleItem refers to two TimeSetting objects; Artwork stands
''' apart. The data contract serializer fills each object through its DataMember property setters,
''' so the same change check and PropertyChanged notification run during deserialization as during
''' client edits. Every class keeps unrecognised incoming elements in ExtensionData so they are
''' written back out when the object is sent again.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Artwork", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class Artwork
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds elements that arrived in a message but match no DataMember here. The data contract
    ''' serializer fills this through ExtensionData and writes it back on serialization, so extra
    ''' fields survive a read-modify-write round trip. NonSerialized keeps it out of output from
    ''' formatters driven by the Serializable attribute, so it travels only through the data
    ''' contract path.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets a formatter driven by the Serializable attribute read a stream that lacks
    ''' this field, leaving it at its default instead of failing. Every contract field below carries
    ''' it for the same reason.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DataField() As Byte
    
    ''' <summary>
    ''' Height, Type and Width are plain integers stored as received. Nothing here checks that they
    ''' agree with the length of Data or fall in any range.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HeightField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TypeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private WidthField As Integer
    
    ''' <summary>
    ''' Browsable(false) hides this from property grids and designers. The serializer uses this
    ''' getter and setter to park and retrieve unknown elements, and unlike the other properties it
    ''' raises no change notification.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name on the wire is the property name. With no Order given, the serializer emits
    ''' members alphabetically, which the property order here mirrors, so renaming a property
    ''' changes both its element name and its position in the message.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Data() As Byte()
        Get
            Return Me.DataField
        End Get
        Set
            ' ReferenceEquals compares identity, not contents. Assigning a different array with
            ' identical bytes still raises PropertyChanged, while writing into the existing array
            ' (Data(0) = 255) changes the image with no notification at all. Reassigning the same
            ' array instance raises nothing.
            If (Object.ReferenceEquals(Me.DataField, value) <> True) Then
                Me.DataField = value
                ' The string literal must match the property name exactly, since listeners such as
                ' data bindings look the property up by this name.
                Me.RaisePropertyChanged("Data")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Height() As Integer
        Get
            Return Me.HeightField
        End Get
        Set
            ' Equals on the Integer compares values, so the event fires only on a real change.
            ' With Height at 0, assigning 0 does nothing, while assigning 480 stores it and raises
            ' one Height notification. A freshly deserialized instance starts from 0, so an
            ' incoming 0 also raises nothing.
            If (Me.HeightField.Equals(value) <> True) Then
                Me.HeightField = value
                Me.RaisePropertyChanged("Height")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Type() As Integer
        Get
            Return Me.TypeField
        End Get
        Set
            ' Type is kept as an opaque integer. No enumeration or range check is applied before
            ' it is stored and announced.
            If (Me.TypeField.Equals(value) <> True) Then
                Me.TypeField = value
                Me.RaisePropertyChanged("Type")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Width() As Integer
        Get
            Return Me.WidthField
        End Get
        Set
            ' Width and Height change independently, so resizing raises two separate
            ' notifications. A listener reacting to the first one sees the new Width paired with
            ' the old Height.
            If (Me.WidthField.Equals(value) <> True) Then
                Me.WidthField = value
                Me.RaisePropertyChanged("Width")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Implementing the interface event lets binding frameworks that watch INotifyPropertyChanged
    ''' receive every setter notification. When no handler is attached, RaiseEvent does nothing,
    ''' which is the case while the serializer is filling a new instance.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so a subclass can announce its own properties through the same event. It does not
    ''' check that propertyName names a real property.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Handlers run synchronously before the setter returns, after the field has already been
        ' stored. A throwing handler therefore surfaces in the code doing the assignment, but the
        ' new value stays in place.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One schedule entry as carried inside ZoneInfo.WakeupEventSchedule, combining scalar settings
''' with two TimeSetting references. DebuggerStepThrough makes the debugger step over code in this
''' class rather than into it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WakeupScheduleItem", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class WakeupScheduleItem
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DaysOfTheWeekField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EnabledField As Boolean
    
    ''' <summary>
    ''' Holds a reference to a separate TimeSetting object, not a copy of its values. If the same
    ''' TimeSetting is also assigned to StartTime or to another item, editing it through either path
    ''' changes both.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EndTimeField As WebServiceSample.RenlaLia.TimeSetting
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PlaylistIDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SourceIDField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StartTimeField As WebServiceSample.RenlaLia.TimeSetting
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private VolumeField As Integer
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a single Integer with no interpretation here. Whatever encoding the service uses
    ''' passes through unchanged.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DaysOfTheWeek() As Integer
        Get
            Return Me.DaysOfTheWeekField
        End Get
        Set
            If (Me.DaysOfTheWeekField.Equals(value) <> True) Then
                Me.DaysOfTheWeekField = value
                Me.RaisePropertyChanged("DaysOfTheWeek")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Enabled() As Boolean
        Get
            Return Me.EnabledField
        End Get
        Set
            ' Boolean Equals means only a real flip raises Enabled. A deserialized item starts at
            ' False, so an incoming False produces no notification.
            If (Me.EnabledField.Equals(value) <> True) Then
                Me.EnabledField = value
                Me.RaisePropertyChanged("Enabled")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EndTime() As WebServiceSample.RenlaLia.TimeSetting
        Get
            Return Me.EndTimeField
        End Get
        Set
            ' Because this compares references, changing Hour or Minute on the current EndTime
            ' object raises TimeSetting's own PropertyChanged, not this item's EndTime
            ' notification. Listeners that need nested edits must also subscribe to the
            ' TimeSetting instance.
            If (Object.ReferenceEquals(Me.EndTimeField, value) <> True) Then
                Me.EndTimeField = value
                Me.RaisePropertyChanged("EndTime")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' Strings are compared by reference here, so assigning an equal string built at run
            ' time, such as from concatenation, can still raise Name even though the text is
            ' unchanged. Assigning Nothing over Nothing raises nothing.
            If (Object.ReferenceEquals(Me.NameField, value) <> True) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PlaylistID() As String
        Get
            Return Me.PlaylistIDField
        End Get
        Set
            ' Kept as text rather than an Integer like SourceID, so it is passed through verbatim.
            ' An absent element leaves it Nothing.
            If (Object.ReferenceEquals(Me.PlaylistIDField, value) <> True) Then
                Me.PlaylistIDField = value
                Me.RaisePropertyChanged("PlaylistID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SourceID() As Integer
        Get
            Return Me.SourceIDField
        End Get
        Set
            ' This SourceID belongs to the schedule entry and is separate from ZoneInfo.SourceID.
            ' Nothing here ties the two together.
            If (Me.SourceIDField.Equals(value) <> True) Then
                Me.SourceIDField = value
                Me.RaisePropertyChanged("SourceID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property StartTime() As WebServiceSample.RenlaLia.TimeSetting
        Get
            Return Me.StartTimeField
        End Get
        Set
            ' When the element is absent this stays Nothing, so callers reading StartTime.Hour
            ' must handle Nothing first. No check here requires StartTime to come before EndTime.
            If (Object.ReferenceEquals(Me.StartTimeField, value) <> True) Then
                Me.StartTimeField = value
                Me.RaisePropertyChanged("StartTime")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Volume() As Integer
        Get
            Return Me.VolumeField
        End Get
        Set
            ' Any Integer is accepted, including negatives. No limit here ties it to
            ' ZoneInfo.MaxVolume or to any other bound.
            If (Me.VolumeField.Equals(value) <> True) Then
                Me.VolumeField = value
                Me.RaisePropertyChanged("Volume")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A clock time split into two integers, used by reference from WakeupScheduleItem.StartTime and
''' EndTime.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TimeSetting", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class TimeSetting
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HourField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MinuteField As Integer
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Hour() As Integer
        Get
            Return Me.HourField
        End Get
        Set
            ' No range is enforced, so Hour = 25 or Minute = -1 is stored and announced as-is.
            ' Whatever range the service expects must be kept by the caller.
            If (Me.HourField.Equals(value) <> True) Then
                Me.HourField = value
                Me.RaisePropertyChanged("Hour")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Minute() As Integer
        Get
            Return Me.MinuteField
        End Get
        Set
            ' Hour and Minute change independently, so moving from 9:59 to 10:00 raises two
            ' notifications. If Hour is set first, a listener running after that first
            ' notification sees the intermediate 10:59.
            If (Me.MinuteField.Equals(value) <> True) Then
                Me.MinuteField = value
                Me.RaisePropertyChanged("Minute")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One zone's membership entry inside ZoneInfo.ZoneGroupInfo, pairing a ZoneID with per-member
''' flags and a VolumeAdjustment value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ZoneGroupItem", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class ZoneGroupItem
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' This KeypadLock is separate from ZoneInfo.KeypadLock. Nothing here links the two, so keeping
    ''' them consistent is left to the caller or the service.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private KeypadLockField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MasterField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private VolumeAdjustmentField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ZoneIDField As Integer
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property KeypadLock() As Boolean
        Get
            Return Me.KeypadLockField
        End Get
        Set
            If (Me.KeypadLockField.Equals(value) <> True) Then
                Me.KeypadLockField = value
                Me.RaisePropertyChanged("KeypadLock")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Master() As Boolean
        Get
            Return Me.MasterField
        End Get
        Set
            ' Nothing here ensures that only one item in a ZoneGroupInfo array has Master set.
            ' Each item checks only its own previous value.
            If (Me.MasterField.Equals(value) <> True) Then
                Me.MasterField = value
                Me.RaisePropertyChanged("Master")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property VolumeAdjustment() As Integer
        Get
            Return Me.VolumeAdjustmentField
        End Get
        Set
            ' Stored as a signed Integer with no bounds, so negative values pass through
            ' unchanged.
            If (Me.VolumeAdjustmentField.Equals(value) <> True) Then
                Me.VolumeAdjustmentField = value
                Me.RaisePropertyChanged("VolumeAdjustment")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ZoneID() As Integer
        Get
            Return Me.ZoneIDField
        End Get
        Set
            ' Only the field changes here. No lookup confirms that a zone with this ZoneID exists,
            ' and duplicates within one array are not detected.
            If (Me.ZoneIDField.Equals(value) <> True) Then
                Me.ZoneIDField = value
                Me.RaisePropertyChanged("ZoneID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The root contract, holding scalar settings for one zone plus two arrays of nested contracts.
''' Each nested object raises its own PropertyChanged, separately from this object's event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ZoneInfo", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class ZoneInfo
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' On a freshly deserialized instance, all Integer settings in this class start at 0 and all
    ''' Booleans at False. A missing element is therefore indistinguishable from one sent with that
    ''' default value.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BalanceField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BassField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DNDField As Boolean
    
    ''' <summary>
    ''' Stored as an Integer and passed through without decoding. No enumeration in this class gives
    ''' its values meaning.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EnableMuteOrPageField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EnabledSourcesField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HiddenField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IsSourceLockedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IsSourceSharedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private KeypadLockField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LoudnessField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MasterModeField As Boolean
    
    ''' <summary>
    ''' Not applied to Volume, PageVolume or PowerOnVolume in this class. Setting Volume above
    ''' MaxVolume is stored unchanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MaxVolumeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MuteField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PageVolumeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PartyModeField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PowerField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PowerOnVolumeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ResetPowerOnVolumeField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SleepEnabledField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SleepEventScheduleField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SourceIDField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TrebleField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private VolumeField As Integer
    
    ''' <summary>
    ''' An array stays Nothing when its element is absent and becomes empty when the service sends
    ''' an empty list, so callers should test for both before iterating.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private WakeupEventScheduleField() As WebServiceSample.RenlaLia.WakeupScheduleItem
    
    ''' <summary>
    ''' Kept independently of WakeupEventSchedule. Nothing here keeps this flag in step with whether
    ''' the array holds any Enabled items.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private WakeupScheduledField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ZoneGroupInfoField() As WebServiceSample.RenlaLia.ZoneGroupItem
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ZoneIDField As Integer
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Balance() As Integer
        Get
            Return Me.BalanceField
        End Get
        Set
            If (Me.BalanceField.Equals(value) <> True) Then
                Me.BalanceField = value
                Me.RaisePropertyChanged("Balance")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Bass() As Integer
        Get
            Return Me.BassField
        End Get
        Set
            If (Me.BassField.Equals(value) <> True) Then
                Me.BassField = value
                Me.RaisePropertyChanged("Bass")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DND() As Boolean
        Get
            Return Me.DNDField
        End Get
        Set
            If (Me.DNDField.Equals(value) <> True) Then
                Me.DNDField = value
                Me.RaisePropertyChanged("DND")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EnableMuteOrPage() As Integer
        Get
            Return Me.EnableMuteOrPageField
        End Get
        Set
            If (Me.EnableMuteOrPageField.Equals(value) <> True) Then
                Me.EnableMuteOrPageField = value
                Me.RaisePropertyChanged("EnableMuteOrPage")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EnabledSources() As Integer
        Get
            Return Me.EnabledSourcesField
        End Get
        Set
            If (Me.EnabledSourcesField.Equals(value) <> True) Then
                Me.EnabledSourcesField = value
                Me.RaisePropertyChanged("EnabledSources")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Hidden() As Boolean
        Get
            Return Me.HiddenField
        End Get
        Set
            If (Me.HiddenField.Equals(value) <> True) Then
                Me.HiddenField = value
                Me.RaisePropertyChanged("Hidden")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property IsSourceLocked() As Boolean
        Get
            Return Me.IsSourceLockedField
        End Get
        Set
            If (Me.IsSourceLockedField.Equals(value) <> True) Then
                Me.IsSourceLockedField = value
                Me.RaisePropertyChanged("IsSourceLocked")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property IsSourceShared() As Boolean
        Get
            Return Me.IsSourceSharedField
        End Get
        Set
            If (Me.IsSourceSharedField.Equals(value) <> True) Then
                Me.IsSourceSharedField = value
                Me.RaisePropertyChanged("IsSourceShared")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property KeypadLock() As Boolean
        Get
            Return Me.KeypadLockField
        End Get
        Set
            If (Me.KeypadLockField.Equals(value) <> True) Then
                Me.KeypadLockField = value
                Me.RaisePropertyChanged("KeypadLock")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Loudness() As Boolean
        Get
            Return Me.LoudnessField
        End Get
        Set
            If (Me.LoudnessField.Equals(value) <> True) Then
                Me.LoudnessField = value
                Me.RaisePropertyChanged("Loudness")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MasterMode() As Boolean
        Get
            Return Me.MasterModeField
        End Get
        Set
            If (Me.MasterModeField.Equals(value) <> True) Then
                Me.MasterModeField = value
                Me.RaisePropertyChanged("MasterMode")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MaxVolume() As Integer
        Get
            Return Me.MaxVolumeField
        End Get
        Set
            If (Me.MaxVolumeField.Equals(value) <> True) Then
                Me.MaxVolumeField = value
                Me.RaisePropertyChanged("MaxVolume")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Mute() As Boolean
        Get
            Return Me.MuteField
        End Get
        Set
            If (Me.MuteField.Equals(value) <> True) Then
                Me.MuteField = value
                Me.RaisePropertyChanged("Mute")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NameField, value) <> True) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PageVolume() As Integer
        Get
            Return Me.PageVolumeField
        End Get
        Set
            If (Me.PageVolumeField.Equals(value) <> True) Then
                Me.PageVolumeField = value
                Me.RaisePropertyChanged("PageVolume")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PartyMode() As Boolean
        Get
            Return Me.PartyModeField
        End Get
        Set
            If (Me.PartyModeField.Equals(value) <> True) Then
                Me.PartyModeField = value
                Me.RaisePropertyChanged("PartyMode")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Power() As Boolean
        Get
            Return Me.PowerField
        End Get
        Set
            ' Power, Mute, PartyMode and the other flags are independent fields. Turning Power off
            ' here does not clear Mute or change Volume, so each must be set explicitly.
            If (Me.PowerField.Equals(value) <> True) Then
                Me.PowerField = value
                Me.RaisePropertyChanged("Power")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PowerOnVolume() As Integer
        Get
            Return Me.PowerOnVolumeField
        End Get
        Set
            If (Me.PowerOnVolumeField.Equals(value) <> True) Then
                Me.PowerOnVolumeField = value
                Me.RaisePropertyChanged("PowerOnVolume")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ResetPowerOnVolume() As Boolean
        Get
            Return Me.ResetPowerOnVolumeField
        End Get
        Set
            ' Only a stored flag; this class never copies PowerOnVolume into Volume itself.
            If (Me.ResetPowerOnVolumeField.Equals(value) <> True) Then
                Me.ResetPowerOnVolumeField = value
                Me.RaisePropertyChanged("ResetPowerOnVolume")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SleepEnabled() As Boolean
        Get
            Return Me.SleepEnabledField
        End Get
        Set
            If (Me.SleepEnabledField.Equals(value) <> True) Then
                Me.SleepEnabledField = value
                Me.RaisePropertyChanged("SleepEnabled")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SleepEventSchedule() As Integer
        Get
            Return Me.SleepEventScheduleField
        End Get
        Set
            ' An Integer, unlike the array used for wake-up events. SleepEnabled is a separate
            ' flag, and neither constrains the other here.
            If (Me.SleepEventScheduleField.Equals(value) <> True) Then
                Me.SleepEventScheduleField = value
                Me.RaisePropertyChanged("SleepEventSchedule")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SourceID() As Integer
        Get
            Return Me.SourceIDField
        End Get
        Set
            If (Me.SourceIDField.Equals(value) <> True) Then
                Me.SourceIDField = value
                Me.RaisePropertyChanged("SourceID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Treble() As Integer
        Get
            Return Me.TrebleField
        End Get
        Set
            If (Me.TrebleField.Equals(value) <> True) Then
                Me.TrebleField = value
                Me.RaisePropertyChanged("Treble")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Volume() As Integer
        Get
            Return Me.VolumeField
        End Get
        Set
            If (Me.VolumeField.Equals(value) <> True) Then
                Me.VolumeField = value
                Me.RaisePropertyChanged("Volume")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property WakeupEventSchedule() As WebServiceSample.RenlaLia.WakeupScheduleItem()
        Get
            Return Me.WakeupEventScheduleField
        End Get
        Set
            ' Replacing an element inside the existing array, or changing a property on one of its
            ' items, raises nothing on ZoneInfo. Only assigning a different array instance, or
            ' Nothing over a non-Nothing array, raises WakeupEventSchedule, so assign a new array
            ' when listeners must notice an edited list.
            If (Object.ReferenceEquals(Me.WakeupEventScheduleField, value) <> True) Then
                Me.WakeupEventScheduleField = value
                Me.RaisePropertyChanged("WakeupEventSchedule")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property WakeupScheduled() As Boolean
        Get
            Return Me.WakeupScheduledField
        End Get
        Set
            If (Me.WakeupScheduledField.Equals(value) <> True) Then
                Me.WakeupScheduledField = value
                Me.RaisePropertyChanged("WakeupScheduled")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ZoneGroupInfo() As WebServiceSample.RenlaLia.ZoneGroupItem()
        Get
            Return Me.ZoneGroupInfoField
        End Get
        Set
            ' The same identity rule as WakeupEventSchedule applies. Editing the existing array is
            ' invisible to ZoneInfo's listeners, while each ZoneGroupItem's own PropertyChanged
            ' reports edits to that item.
            If (Object.ReferenceEquals(Me.ZoneGroupInfoField, value) <> True) Then
                Me.ZoneGroupInfoField = value
                Me.RaisePropertyChanged("ZoneGroupInfo")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ZoneID() As Integer
        Get
            Return Me.ZoneIDField
        End Get
        Set
            ' ZoneID is an ordinary settable property with change notification, not a fixed key.
            ' Nothing here stops it from being reassigned after the object is in use, and no other
            ' field is updated with it.
            If (Me.ZoneIDField.Equals(value) <> True) Then
                Me.ZoneIDField = value
                Me.RaisePropertyChanged("ZoneID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Not Overridable, so a subclass cannot intercept the notifications raised by these setters;
    ''' it can only add calls of its own.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
