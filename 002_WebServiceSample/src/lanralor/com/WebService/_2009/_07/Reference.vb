' Defines the data contracts a web service client uses to exchange zone, zone group, source, play
' queue, system and application state through DataContractSerializer, each class mapping to one
' XML element type in a shared contract namespace. Every value sits in a private backing field
' behind a plain get/set property marked as a data member, and no accessor checks or converts
' anything, so values pass through exactly as read or assigned. ZoneInfo nests arrays of
' ZoneGroupItem and WakeupScheduleItem, NowPlayingQueue nests MediaItem, and SystemInfo nests two
' SettingsRange objects, so one read builds the whole object graph. Each class also keeps
' unrecognised elements in ExtensionData for round trips.
Namespace lanralor.com.WebService._2009._07
    
    ''' <summary>
    ''' ZoneGroupItem entries arrive inside ZoneInfo.ZoneGroupInfo. DebuggerStepThrough makes the
    ''' debugger step over these accessors. The DataContract Name and Namespace fix the element name
    ''' and namespace the serializer matches against, so changing either stops it from mapping the
    ''' service's data onto this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ZoneGroupItem", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class ZoneGroupItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' DataContractSerializer fills this with any elements it meets that this contract does not
        ''' declare, and writes them back out when the object is serialized again, so extra members
        ''' from a newer service survive a read-modify-write. It stays Nothing for objects created
        ''' in code.
        ''' </summary>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Like every value field in this file, it starts at its type default, here False. It keeps
        ''' that default when the element is missing from the XML, because no DataMember here sets
        ''' IsRequired, so a missing element and an explicit False look the same afterwards.
        ''' </summary>
        Private KeypadLockField As Boolean
        
        Private MasterField As Boolean
        
        Private VolumeAdjustmentField As Integer
        
        Private ZoneIDField As Integer
        
        ''' <summary>
        ''' Browsable(False) only hides this property from designer property grids. The serializer
        ''' reaches it through the IExtensibleDataObject interface, so hiding it does not change
        ''' what is read or written.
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
        ''' With no Name or Order on the attribute, each member is written under its property name,
        ''' and a class's members go out in ordinal alphabetical order: here KeypadLock, Master,
        ''' VolumeAdjustment, ZoneID, which matches declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property KeypadLock() As Boolean
            Get
                Return Me.KeypadLockField
            End Get
            Set
                Me.KeypadLockField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Master() As Boolean
            Get
                Return Me.MasterField
            End Get
            Set
                Me.MasterField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts any Integer, negative values included. Nothing here clamps it, so any range rule
        ''' has to be applied by the code that sets or reads it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VolumeAdjustment() As Integer
            Get
                Return Me.VolumeAdjustmentField
            End Get
            Set
                Me.VolumeAdjustmentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has the same element name as ZoneInfo.ZoneID, but the two classes share no code. It is a
        ''' plain Integer, so a value of 0 cannot be told apart from a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ZoneID() As Integer
            Get
                Return Me.ZoneIDField
            End Get
            Set
                Me.ZoneIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ZoneInfo carries one zone's settings as a flat contract of 28 data members, two of them
    ''' arrays, plus ExtensionData. Every member is optional on the wire and keeps its type default
    ''' when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ZoneInfo", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class ZoneInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private BalanceField As Integer
        
        Private BassField As Integer
        
        Private DNDField As Boolean
        
        Private EnableMuteOrPageField As Integer
        
        Private EnabledSourcesField As Integer
        
        Private HiddenField As Boolean
        
        Private IsSourceLockedField As Boolean
        
        Private IsSourceSharedField As Boolean
        
        Private KeypadLockField As Boolean
        
        Private LoudnessField As Boolean
        
        Private MasterModeField As Boolean
        
        Private MaxVolumeField As Integer
        
        Private MuteField As Boolean
        
        ''' <summary>
        ''' Nothing until set. Because EmitDefaultValue is left at True, a Nothing name is still
        ''' written, as an element marked nil, rather than being left out.
        ''' </summary>
        Private NameField As String
        
        Private PageVolumeField As Integer
        
        Private PartyModeField As Boolean
        
        Private PowerField As Boolean
        
        Private PowerOnVolumeField As Integer
        
        Private ResetPowerOnVolumeField As Boolean
        
        Private SleepEnabledField As Boolean
        
        Private SleepEventScheduleField As Integer
        
        Private SourceIDField As Integer
        
        Private TrebleField As Integer
        
        Private VolumeField As Integer
        
        ''' <summary>
        ''' Nothing and an empty array differ on the wire: Nothing is written as a nil element and
        ''' an empty array as an element with no children, and each reads back in the same form.
        ''' Code that iterates it therefore needs a Nothing check.
        ''' </summary>
        Private WakeupEventScheduleField() As WakeupScheduleItem
        
        ''' <summary>
        ''' Stored separately from WakeupEventSchedule. Nothing in this class keeps the flag
        ''' consistent with whether that array holds entries.
        ''' </summary>
        Private WakeupScheduledField As Boolean
        
        ''' <summary>
        ''' Each element is a full ZoneGroupItem with its own ExtensionData, so unknown members
        ''' inside an individual item are kept on that item, not on this ZoneInfo.
        ''' </summary>
        Private ZoneGroupInfoField() As ZoneGroupItem
        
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
        
        ''' <summary>
        ''' Balance and the other Integer tone settings are stored as given, negative values
        ''' included. No accessor checks them against any SettingsRange.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Balance() As Integer
            Get
                Return Me.BalanceField
            End Get
            Set
                Me.BalanceField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Bass() As Integer
            Get
                Return Me.BassField
            End Get
            Set
                Me.BassField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DND() As Boolean
            Get
                Return Me.DNDField
            End Get
            Set
                Me.DNDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal ordering puts EnableMuteOrPage before EnabledSources on the wire: after the
        ''' shared prefix "Enable", uppercase M sorts before lowercase d. Renaming either member can
        ''' therefore change element order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EnableMuteOrPage() As Integer
            Get
                Return Me.EnableMuteOrPageField
            End Get
            Set
                Me.EnableMuteOrPageField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EnabledSources() As Integer
            Get
                Return Me.EnabledSourcesField
            End Get
            Set
                Me.EnabledSourcesField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Hidden() As Boolean
            Get
                Return Me.HiddenField
            End Get
            Set
                Me.HiddenField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsSourceLocked() As Boolean
            Get
                Return Me.IsSourceLockedField
            End Get
            Set
                Me.IsSourceLockedField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsSourceShared() As Boolean
            Get
                Return Me.IsSourceSharedField
            End Get
            Set
                Me.IsSourceSharedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from ZoneGroupItem.KeypadLock. Each object holds its own field, so setting one
        ''' never updates the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property KeypadLock() As Boolean
            Get
                Return Me.KeypadLockField
            End Get
            Set
                Me.KeypadLockField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Loudness() As Boolean
            Get
                Return Me.LoudnessField
            End Get
            Set
                Me.LoudnessField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MasterMode() As Boolean
            Get
                Return Me.MasterModeField
            End Get
            Set
                Me.MasterModeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MaxVolume, Volume, PageVolume and PowerOnVolume are independent fields, and no accessor
        ''' compares them with each other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MaxVolume() As Integer
            Get
                Return Me.MaxVolumeField
            End Get
            Set
                Me.MaxVolumeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mute() As Boolean
            Get
                Return Me.MuteField
            End Get
            Set
                Me.MuteField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                Me.NameField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PageVolume() As Integer
            Get
                Return Me.PageVolumeField
            End Get
            Set
                Me.PageVolumeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PartyMode() As Boolean
            Get
                Return Me.PartyModeField
            End Get
            Set
                Me.PartyModeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Power() As Boolean
            Get
                Return Me.PowerField
            End Get
            Set
                Me.PowerField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerOnVolume() As Integer
            Get
                Return Me.PowerOnVolumeField
            End Get
            Set
                Me.PowerOnVolumeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResetPowerOnVolume() As Boolean
            Get
                Return Me.ResetPowerOnVolumeField
            End Get
            Set
                Me.ResetPowerOnVolumeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SleepEnabled() As Boolean
            Get
                Return Me.SleepEnabledField
            End Get
            Set
                Me.SleepEnabledField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SleepEventSchedule() As Integer
            Get
                Return Me.SleepEventScheduleField
            End Get
            Set
                Me.SleepEventScheduleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a plain Integer. This class does not look it up among any SourceInfo objects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SourceID() As Integer
            Get
                Return Me.SourceIDField
            End Get
            Set
                Me.SourceIDField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Treble() As Integer
            Get
                Return Me.TrebleField
            End Get
            Set
                Me.TrebleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Volume setter does not consult MaxVolume: assigning Volume 80 while MaxVolume is 60
        ''' stores 80 unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Volume() As Integer
            Get
                Return Me.VolumeField
            End Get
            Set
                Me.VolumeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself rather than a copy. Assigning to its elements
        ''' therefore changes this ZoneInfo and anything later serialized from it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WakeupEventSchedule() As WakeupScheduleItem()
            Get
                Return Me.WakeupEventScheduleField
            End Get
            Set
                Me.WakeupEventScheduleField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WakeupScheduled() As Boolean
            Get
                Return Me.WakeupScheduledField
            End Get
            Set
                Me.WakeupScheduledField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ZoneGroupInfo() As ZoneGroupItem()
            Get
                Return Me.ZoneGroupInfoField
            End Get
            Set
                Me.ZoneGroupInfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written last, because ordinal order puts ZoneGroupInfo (G) just before ZoneID (I) and
        ''' both after every other member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ZoneID() As Integer
            Get
                Return Me.ZoneIDField
            End Get
            Set
                Me.ZoneIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' SourceInfo describes one source through six data members, written in the order Hidden,
    ''' IsShared, MediaTypesSupported, Name, SourceID, Type. As in the other classes, absent
    ''' elements leave False, 0 or Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SourceInfo", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class SourceInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' Each class owns its own ExtensionDataObject, so unknown elements are kept at the level
        ''' of the object where they appeared.
        ''' </summary>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private HiddenField As Boolean
        
        Private IsSharedField As Boolean
        
        Private MediaTypesSupportedField As Integer
        
        Private NameField As String
        
        Private SourceIDField As Integer
        
        Private TypeField As Integer
        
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
        Public Property Hidden() As Boolean
            Get
                Return Me.HiddenField
            End Get
            Set
                Me.HiddenField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsShared() As Boolean
            Get
                Return Me.IsSharedField
            End Get
            Set
                Me.IsSharedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a raw Integer. This file defines no enum or flags type for it, so any decoding
        ''' happens outside these classes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MediaTypesSupported() As Integer
            Get
                Return Me.MediaTypesSupportedField
            End Get
            Set
                Me.MediaTypesSupportedField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                Me.NameField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SourceID() As Integer
            Get
                Return Me.SourceIDField
            End Get
            Set
                Me.SourceIDField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As Integer
            Get
                Return Me.TypeField
            End Get
            Set
                Me.TypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' NowPlayingQueue pairs an array of MediaItem with three integers, none of which is checked
    ''' against the array or against each other. For example, a QueueSongIndex of 5 with a two-item
    ''' MediaItems array, or a QueueCount of 10 with three items, is stored as received.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="NowPlayingQueue", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class NowPlayingQueue
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private MediaItemsField() As MediaItem
        
        Private QueueCountField As Integer
        
        Private QueueSongIndexField As Integer
        
        Private StartIndexField As Integer
        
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
        ''' As with the ZoneInfo arrays, the getter hands out the stored array itself. A nil element
        ''' on the wire leaves it Nothing rather than empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MediaItems() As MediaItem()
            Get
                Return Me.MediaItemsField
            End Get
            Set
                Me.MediaItemsField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QueueCount() As Integer
            Get
                Return Me.QueueCountField
            End Get
            Set
                Me.QueueCountField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QueueSongIndex() As Integer
            Get
                Return Me.QueueSongIndexField
            End Get
            Set
                Me.QueueSongIndexField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StartIndex() As Integer
            Get
                Return Me.StartIndexField
            End Get
            Set
                Me.StartIndexField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' SystemInfo holds controller-wide counts and two SettingsRange objects, written as
    ''' ControllerFeatures, EQSettings, NumberOfSources, NumberOfZoneGroups, NumberOfZones,
    ''' VolumeSettings. NumberOfZoneGroups comes before NumberOfZones because after "NumberOfZone",
    ''' uppercase G sorts before lowercase s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SystemInfo", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class SystemInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private ControllerFeaturesField As Integer
        
        ''' <summary>
        ''' Holds a reference to a separate SettingsRange. If the same instance is assigned to both
        ''' EQSettings and VolumeSettings, the serializer writes it twice, since these contracts do
        ''' not turn on reference preservation, and a later read produces two distinct objects.
        ''' </summary>
        Private EQSettingsField As SettingsRange
        
        ''' <summary>
        ''' These counts are plain values as received. None is derived from, or checked against, any
        ''' collection in this file.
        ''' </summary>
        Private NumberOfSourcesField As Integer
        
        Private NumberOfZoneGroupsField As Integer
        
        Private NumberOfZonesField As Integer
        
        Private VolumeSettingsField As SettingsRange
        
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
        Public Property ControllerFeatures() As Integer
            Get
                Return Me.ControllerFeaturesField
            End Get
            Set
                Me.ControllerFeaturesField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EQSettings() As SettingsRange
            Get
                Return Me.EQSettingsField
            End Get
            Set
                Me.EQSettingsField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumberOfSources() As Integer
            Get
                Return Me.NumberOfSourcesField
            End Get
            Set
                Me.NumberOfSourcesField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumberOfZoneGroups() As Integer
            Get
                Return Me.NumberOfZoneGroupsField
            End Get
            Set
                Me.NumberOfZoneGroupsField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumberOfZones() As Integer
            Get
                Return Me.NumberOfZonesField
            End Get
            Set
                Me.NumberOfZonesField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VolumeSettings() As SettingsRange
            Get
                Return Me.VolumeSettingsField
            End Get
            Set
                Me.VolumeSettingsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' SettingsRange stores three integers with no rule between them: Minimum 10 with Maximum 0, or
    ''' an Increment of 0, is stored unchanged, and code stepping from Minimum to Maximum by
    ''' Increment receives exactly those values. The wire order is Increment, Maximum, Minimum,
    ''' which is alphabetical rather than the usual reading order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SettingsRange", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class SettingsRange
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private IncrementField As Integer
        
        Private MaximumField As Integer
        
        Private MinimumField As Integer
        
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
        Public Property Increment() As Integer
            Get
                Return Me.IncrementField
            End Get
            Set
                Me.IncrementField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Maximum() As Integer
            Get
                Return Me.MaximumField
            End Get
            Set
                Me.MaximumField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Minimum() As Integer
            Get
                Return Me.MinimumField
            End Get
            Set
                Me.MinimumField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ApplicationInfo reports application-level state: three strings, a license flag, and an
    ''' initialization flag with its progress and phase. All six members are optional on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ApplicationInfo", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class ApplicationInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Declared first but not serialized first. Ordinal order writes InitComplete, InitPhase
        ''' and InitProgress, then this member, then LicenseValid and WebServicesVersion, because
        ''' "Init" sorts before "L", and after "L" lowercase a sorts before i.
        ''' </summary>
        Private LanraLorVersionField As String
        
        Private InitCompleteField As Boolean
        
        Private InitPhaseField As String
        
        ''' <summary>
        ''' Not tied to InitComplete. For example, InitComplete True with InitProgress 40 is stored
        ''' as received, so neither value can be derived from the other here.
        ''' </summary>
        Private InitProgressField As Integer
        
        Private LicenseValidField As Boolean
        
        Private WebServicesVersionField As String
        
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
        Public Property LanraLorVersion() As String
            Get
                Return Me.LanraLorVersionField
            End Get
            Set
                Me.LanraLorVersionField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InitComplete() As Boolean
            Get
                Return Me.InitCompleteField
            End Get
            Set
                Me.InitCompleteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String, so it is Nothing until the service supplies it. An absent element and a nil
        ''' element both leave it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InitPhase() As String
            Get
                Return Me.InitPhaseField
            End Get
            Set
                Me.InitPhaseField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InitProgress() As Integer
            Get
                Return Me.InitProgressField
            End Get
            Set
                Me.InitProgressField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LicenseValid() As Boolean
            Get
                Return Me.LicenseValidField
            End Get
            Set
                Me.LicenseValidField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Compared with nothing in this class. It is a free-form String, so any version check
        ''' happens in the code that reads it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WebServicesVersion() As String
            Get
                Return Me.WebServicesVersionField
            End Get
            Set
                Me.WebServicesVersionField = value
            End Set
        End Property
    End Class
    
End Namespace
