' Defines five data-contract record types that a client exchanges with a web service: SourceInfo,
' NowPlayingQueue, SystemInfo, SettingsRange and ApplicationInfo. Every class has the same shape.
' Each member has a private backing field and a public property marked as a data member, which the
' serializer reads and writes. Each setter compares the new value with the stored one and raises
' PropertyChanged only when they differ, and an ExtensionData slot keeps any XML elements the
' contract does not recognise. The classes share no state; SystemInfo and NowPlayingQueue only
' hold references to other contract objects, so a nested object's change notifications stay on
' that nested object. Option Strict forbids implicit narrowing conversions and late binding
' throughout.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


''' <summary>
''' The DataContractSerializer matches the XML against the contract Name and Namespace, not the
''' class name. Renaming the class therefore leaves the wire format unchanged, while editing either
''' attribute value stops the class from reading the service's messages. Serializable also allows
''' the runtime formatter to persist the private fields directly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SourceInfo", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class SourceInfo
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Excluded from field-based serialization under Serializable; only the DataContractSerializer
    ''' fills and writes this field, through the ExtensionData property.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets the runtime formatter read a stream that lacks this field, leaving its
    ''' default of False; the other optional fields likewise fall back to 0, False or Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HiddenField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IsSharedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MediaTypesSupportedField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SourceIDField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TypeField As Integer
    
    ''' <summary>
    ''' On read, the DataContractSerializer stores elements it cannot map to a data member here and
    ''' writes them out again on the next write. An instance that is received, edited and sent back
    ''' therefore keeps members a newer contract added. Browsable(False) hides this property from
    ''' property grids.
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
    ''' No Order is given, so the DataContractSerializer writes data members alphabetically by name.
    ''' Because these are properties, deserialization also assigns through the setters below.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Hidden() As Boolean
        Get
            Return Me.HiddenField
        End Get
        Set
            ' Value-type members compare with Equals, so assigning the current value does nothing.
            ' With Hidden already True, setting True raises nothing, while setting False stores it
            ' and raises one event. The field is assigned before the event, so handlers read the
            ' new value.
            If (Me.HiddenField.Equals(value) <> true) Then
                Me.HiddenField = value
                Me.RaisePropertyChanged("Hidden")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property IsShared() As Boolean
        Get
            Return Me.IsSharedField
        End Get
        Set
            If (Me.IsSharedField.Equals(value) <> true) Then
                Me.IsSharedField = value
                Me.RaisePropertyChanged("IsShared")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MediaTypesSupported() As Integer
        Get
            Return Me.MediaTypesSupportedField
        End Get
        Set
            If (Me.MediaTypesSupportedField.Equals(value) <> true) Then
                Me.MediaTypesSupportedField = value
                Me.RaisePropertyChanged("MediaTypesSupported")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' Strings compare by reference, not by text. Assigning a different String instance
            ' that holds the same characters still raises Name, but assigning Nothing when the
            ' field is already Nothing raises nothing.
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SourceID() As Integer
        Get
            Return Me.SourceIDField
        End Get
        Set
            ' A missing SourceID element reads as 0, which cannot be told apart from an explicit
            ' 0, since the member is neither nullable nor marked required.
            If (Me.SourceIDField.Equals(value) <> true) Then
                Me.SourceIDField = value
                Me.RaisePropertyChanged("SourceID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Type() As Integer
        Get
            Return Me.TypeField
        End Get
        Set
            If (Me.TypeField.Equals(value) <> true) Then
                Me.TypeField = value
                Me.RaisePropertyChanged("Type")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers run synchronously on the thread that executes the setter. They also fire while the
    ''' DataContractSerializer populates a fresh instance, but no handler can be attached to that
    ''' instance yet.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so derived classes can raise notifications for their own members; RaiseEvent does
    ''' nothing when no handler is attached, so no null check is needed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries a queue as an array of MediaItem objects plus three integers, all optional on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="NowPlayingQueue", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class NowPlayingQueue
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Holds the array reference as assigned; nothing in this class ties its length to QueueCount,
    ''' so the two can disagree.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MediaItemsField() As MediaItem
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueueCountField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueueSongIndexField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MediaItems() As MediaItem()
        Get
            Return Me.MediaItemsField
        End Get
        Set
            ' Only replacing the array raises MediaItems. Changing an element in place, such as
            ' assigning MediaItems(0), leaves the reference equal and raises no event, so
            ' listeners that must see element changes need another signal.
            If (Object.ReferenceEquals(Me.MediaItemsField, value) <> true) Then
                Me.MediaItemsField = value
                Me.RaisePropertyChanged("MediaItems")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' QueueCount, QueueSongIndex and StartIndex are stored as given, with no range check and no
    ''' check against one another or against the array length.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property QueueCount() As Integer
        Get
            Return Me.QueueCountField
        End Get
        Set
            If (Me.QueueCountField.Equals(value) <> true) Then
                Me.QueueCountField = value
                Me.RaisePropertyChanged("QueueCount")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property QueueSongIndex() As Integer
        Get
            Return Me.QueueSongIndexField
        End Get
        Set
            If (Me.QueueSongIndexField.Equals(value) <> true) Then
                Me.QueueSongIndexField = value
                Me.RaisePropertyChanged("QueueSongIndex")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property StartIndex() As Integer
        Get
            Return Me.StartIndexField
        End Get
        Set
            If (Me.StartIndexField.Equals(value) <> true) Then
                Me.StartIndexField = value
                Me.RaisePropertyChanged("StartIndex")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Combines four integer values with two SettingsRange objects. The setters store the SettingsRange
''' references they are given, so a caller that keeps a reference and later edits it is editing the
''' same object this instance holds.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SystemInfo", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class SystemInfo
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ControllerFeaturesField As Integer
    
    ''' <summary>
    ''' Either SettingsRange member is Nothing when its element is absent from the message, so
    ''' callers must test before reading Minimum or Maximum.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EQSettingsField As SettingsRange
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumberOfSourcesField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumberOfZoneGroupsField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumberOfZonesField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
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
            If (Me.ControllerFeaturesField.Equals(value) <> true) Then
                Me.ControllerFeaturesField = value
                Me.RaisePropertyChanged("ControllerFeatures")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EQSettings() As SettingsRange
        Get
            Return Me.EQSettingsField
        End Get
        Set
            ' Only replacing the whole SettingsRange raises EQSettings here. Setting
            ' EQSettings.Maximum raises Maximum on the nested object instead, so a listener that
            ' needs both kinds of change must subscribe to each object.
            If (Object.ReferenceEquals(Me.EQSettingsField, value) <> true) Then
                Me.EQSettingsField = value
                Me.RaisePropertyChanged("EQSettings")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumberOfSources() As Integer
        Get
            Return Me.NumberOfSourcesField
        End Get
        Set
            If (Me.NumberOfSourcesField.Equals(value) <> true) Then
                Me.NumberOfSourcesField = value
                Me.RaisePropertyChanged("NumberOfSources")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumberOfZoneGroups() As Integer
        Get
            Return Me.NumberOfZoneGroupsField
        End Get
        Set
            If (Me.NumberOfZoneGroupsField.Equals(value) <> true) Then
                Me.NumberOfZoneGroupsField = value
                Me.RaisePropertyChanged("NumberOfZoneGroups")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumberOfZones() As Integer
        Get
            Return Me.NumberOfZonesField
        End Get
        Set
            If (Me.NumberOfZonesField.Equals(value) <> true) Then
                Me.NumberOfZonesField = value
                Me.RaisePropertyChanged("NumberOfZones")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property VolumeSettings() As SettingsRange
        Get
            Return Me.VolumeSettingsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.VolumeSettingsField, value) <> true) Then
                Me.VolumeSettingsField = value
                Me.RaisePropertyChanged("VolumeSettings")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Three integers describing a range. Nothing here requires Minimum to be at most Maximum or
''' Increment to be positive. A consumer that steps from Minimum by Increment must check these
''' itself; for example, Minimum 0, Maximum 10 and Increment 0 gives a step that never moves.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SettingsRange", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class SettingsRange
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Missing Increment, Maximum or Minimum elements all read as 0, so a range sent without them
    ''' looks like Minimum = Maximum = 0.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IncrementField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MaximumField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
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
            If (Me.IncrementField.Equals(value) <> true) Then
                Me.IncrementField = value
                Me.RaisePropertyChanged("Increment")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Maximum() As Integer
        Get
            Return Me.MaximumField
        End Get
        Set
            If (Me.MaximumField.Equals(value) <> true) Then
                Me.MaximumField = value
                Me.RaisePropertyChanged("Maximum")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Minimum() As Integer
        Get
            Return Me.MinimumField
        End Get
        Set
            If (Me.MinimumField.Equals(value) <> true) Then
                Me.MinimumField = value
                Me.RaisePropertyChanged("Minimum")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reports two version strings, initialization state and a license flag, each stored independently.
''' Setting InitComplete does not change InitProgress or InitPhase, so nothing here makes one imply
''' another.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ApplicationInfo", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class ApplicationInfo
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LanraLorVersionField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private InitCompleteField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private InitPhaseField As String
    
    ''' <summary>
    ''' An unbounded Integer; no clamp to any range such as 0 to 100 is applied, so values outside
    ''' it pass through unchanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private InitProgressField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LicenseValidField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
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
            If (Object.ReferenceEquals(Me.LanraLorVersionField, value) <> true) Then
                Me.LanraLorVersionField = value
                Me.RaisePropertyChanged("LanraLorVersion")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InitComplete() As Boolean
        Get
            Return Me.InitCompleteField
        End Get
        Set
            If (Me.InitCompleteField.Equals(value) <> true) Then
                Me.InitCompleteField = value
                Me.RaisePropertyChanged("InitComplete")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InitPhase() As String
        Get
            Return Me.InitPhaseField
        End Get
        Set
            ' Like the version strings, InitPhase raises on a new string instance even when the
            ' text repeats. Copying an equal phase text from a freshly deserialized object
            ' therefore still notifies listeners.
            If (Object.ReferenceEquals(Me.InitPhaseField, value) <> true) Then
                Me.InitPhaseField = value
                Me.RaisePropertyChanged("InitPhase")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InitProgress() As Integer
        Get
            Return Me.InitProgressField
        End Get
        Set
            If (Me.InitProgressField.Equals(value) <> true) Then
                Me.InitProgressField = value
                Me.RaisePropertyChanged("InitProgress")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LicenseValid() As Boolean
        Get
            Return Me.LicenseValidField
        End Get
        Set
            If (Me.LicenseValidField.Equals(value) <> true) Then
                Me.LicenseValidField = value
                Me.RaisePropertyChanged("LicenseValid")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property WebServicesVersion() As String
        Get
            Return Me.WebServicesVersionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.WebServicesVersionField, value) <> true) Then
                Me.WebServicesVersionField = value
                Me.RaisePropertyChanged("WebServicesVersion")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class declares its own copy of this event and helper with no shared base type, so any
    ''' change to the notification pattern has to be made in all five classes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
