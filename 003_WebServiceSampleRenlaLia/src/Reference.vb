' Defines five data-contract classes that carry playlist, browsing and now-playing data to and
' from a web service through DataContractSerializer. Each class keeps its values in private fields
' and exposes them as DataMember properties, so incoming data is written through the property
' setters and outgoing data is read through the getters. MediaCollection nests further
' MediaCollection and MediaItem arrays to form a tree. MediaItem and MediaCollection share
' KeyValueElem arrays for free-form attributes, and NowPlayingMediaItem wraps one MediaItem. Every
' data-member setter raises PropertyChanged only when its stored value changes, and the classes
' share no state beyond the object references they hold.
Option Strict On
Option Explicit On


''' <summary>
''' The Name argument fixes the contract name, so renaming the class leaves the wire format
''' unchanged, but the namespace string must stay identical to the service's or deserialization
''' matches nothing. DebuggerStepThrough makes the debugger step over these members, so stopping
''' inside one needs an explicit breakpoint.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CTPlaylistInfo", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class CTPlaylistInfo
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized keeps this field out of formatter-based serialization enabled by
    ''' SerializableAttribute. Only DataContractSerializer fills and reads it, through the
    ''' ExtensionData property.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets formatter-based deserialization succeed when a stream lacks this field,
    ''' which then keeps its default of False. The same holds for every other OptionalField member
    ''' here, whose defaults are Nothing, 0 or False.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DynamicField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PlaylistIDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RepeatModeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ShuffleModeField As Boolean
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A DataMember with no Name or Order uses the property name on the wire, so renaming the
    ''' property changes the contract. Members without Order are written in alphabetical order,
    ''' which matches the order of the properties in each class. Because the attribute sits on the
    ''' property, deserialization goes through this setter.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Dynamic() As Boolean
        Get
            Return Me.DynamicField
        End Get
        Set
            ' Value-type members compare by value, so the event fires only on a real change. On a
            ' new object, setting Dynamic to False raises nothing because the field already
            ' defaults to False, while setting it to True raises "Dynamic" once, and a second True
            ' raises nothing.
            If (Me.DynamicField.Equals(value) <> true) Then
                Me.DynamicField = value
                Me.RaisePropertyChanged("Dynamic")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' String members compare by reference, not by text. Setting Name to "a" and then to a
            ' different string instance that also holds "a" raises "Name" twice. Setting Nothing
            ' while the field is already Nothing raises nothing.
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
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
            If (Object.ReferenceEquals(Me.PlaylistIDField, value) <> true) Then
                Me.PlaylistIDField = value
                Me.RaisePropertyChanged("PlaylistID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Any Integer is stored as given, with no range check. RepeatMode and ShuffleMode here are
    ''' independent of the same-named members on NowPlayingMediaItem, and nothing in this code links
    ''' them.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RepeatMode() As Integer
        Get
            Return Me.RepeatModeField
        End Get
        Set
            If (Me.RepeatModeField.Equals(value) <> true) Then
                Me.RepeatModeField = value
                Me.RaisePropertyChanged("RepeatMode")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ShuffleMode() As Boolean
        Get
            Return Me.ShuffleModeField
        End Get
        Set
            If (Me.ShuffleModeField.Equals(value) <> true) Then
                Me.ShuffleModeField = value
                Me.RaisePropertyChanged("ShuffleMode")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' RaiseEvent with no subscribers does nothing in Visual Basic. This is why deserialization,
    ''' which runs the setters on a freshly created object with no handlers attached, fires no
    ''' events.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The string passed in must equal the property name exactly, because bound listeners match on
    ''' it. Renaming a property without updating its literal leaves bound views stale. Protected
    ''' access lets derived classes raise the event for their own members.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A node in a tree of media. Child nodes sit in MediaCollections and leaf entries in MediaItems,
''' and the Allow flags and MoreItemsAvailable are plain booleans that this class stores but never
''' acts on.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="MediaCollection", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class MediaCollection
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AllowAddToQueueField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AllowDeleteItemsField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AllowSelectField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ArtworkIDField As String
    
    ''' <summary>
    ''' Attributes arrive as an ordered array of KeyValueElem rather than a dictionary, so order and
    ''' any duplicate keys are kept exactly as received. The field stays Nothing when the element is
    ''' absent.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AttributesField() As WebServiceSample.RenlaLia.KeyValueElem
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As String
    
    ''' <summary>
    ''' A MediaCollection array inside MediaCollection makes the type recursive, and the tree can be
    ''' as deep as the incoming data. This field is Nothing, not an empty array, when the service
    ''' sends no child collections.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MediaCollectionsField() As WebServiceSample.RenlaLia.MediaCollection
    
    ''' <summary>
    ''' MediaItems and MediaCollections are separate arrays, so a node can hold both children and
    ''' items, or neither. Nothing here keeps the two in any combined order.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MediaItemsField() As WebServiceSample.RenlaLia.MediaItem
    
    ''' <summary>
    ''' Only a stored flag; no code in this class acts on it, so any follow-up request belongs to
    ''' the caller.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MoreItemsAvailableField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property AllowAddToQueue() As Boolean
        Get
            Return Me.AllowAddToQueueField
        End Get
        Set
            If (Me.AllowAddToQueueField.Equals(value) <> true) Then
                Me.AllowAddToQueueField = value
                Me.RaisePropertyChanged("AllowAddToQueue")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property AllowDeleteItems() As Boolean
        Get
            Return Me.AllowDeleteItemsField
        End Get
        Set
            If (Me.AllowDeleteItemsField.Equals(value) <> true) Then
                Me.AllowDeleteItemsField = value
                Me.RaisePropertyChanged("AllowDeleteItems")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property AllowSelect() As Boolean
        Get
            Return Me.AllowSelectField
        End Get
        Set
            If (Me.AllowSelectField.Equals(value) <> true) Then
                Me.AllowSelectField = value
                Me.RaisePropertyChanged("AllowSelect")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ArtworkID() As String
        Get
            Return Me.ArtworkIDField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ArtworkIDField, value) <> true) Then
                Me.ArtworkIDField = value
                Me.RaisePropertyChanged("ArtworkID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Attributes() As WebServiceSample.RenlaLia.KeyValueElem()
        Get
            Return Me.AttributesField
        End Get
        Set
            ' Arrays compare by reference. Replacing an element inside the existing array, or
            ' assigning the same array back after editing it, raises no event. Only assigning a
            ' different array instance raises "Attributes".
            If (Object.ReferenceEquals(Me.AttributesField, value) <> true) Then
                Me.AttributesField = value
                Me.RaisePropertyChanged("Attributes")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As String
        Get
            Return Me.IDField
        End Get
        Set
            If (Object.ReferenceEquals(Me.IDField, value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MediaCollections() As WebServiceSample.RenlaLia.MediaCollection()
        Get
            Return Me.MediaCollectionsField
        End Get
        Set
            ' Assigning a new child array raises "MediaCollections" on this node only. Property
            ' changes inside a child collection fire on that child's own PropertyChanged, and this
            ' node does not forward them.
            If (Object.ReferenceEquals(Me.MediaCollectionsField, value) <> true) Then
                Me.MediaCollectionsField = value
                Me.RaisePropertyChanged("MediaCollections")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MediaItems() As WebServiceSample.RenlaLia.MediaItem()
        Get
            Return Me.MediaItemsField
        End Get
        Set
            ' The same reference rule as the other arrays applies, so replacing the MediaItems
            ' array raises one event regardless of how many items differ.
            If (Object.ReferenceEquals(Me.MediaItemsField, value) <> true) Then
                Me.MediaItemsField = value
                Me.RaisePropertyChanged("MediaItems")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MoreItemsAvailable() As Boolean
        Get
            Return Me.MoreItemsAvailableField
        End Get
        Set
            If (Me.MoreItemsAvailableField.Equals(value) <> true) Then
                Me.MoreItemsAvailableField = value
                Me.RaisePropertyChanged("MoreItemsAvailable")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class declares its own event and raiser, so a listener must subscribe separately to
    ''' every object it watches, including each nested collection and item.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A single string pair used for free-form attributes on MediaCollection and MediaItem. Neither
''' side is validated, and both may be Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="KeyValueElem", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class KeyValueElem
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private KeyField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ValueField As String
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Key() As String
        Get
            Return Me.KeyField
        End Get
        Set
            ' No uniqueness is enforced here or in the arrays that hold these elements. Two
            ' elements with the same Key are both kept, so any lookup by key has to decide which
            ' one wins.
            If (Object.ReferenceEquals(Me.KeyField, value) <> true) Then
                Me.KeyField = value
                Me.RaisePropertyChanged("Key")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.ValueField
        End Get
        Set
            ' Reference comparison again: assigning equal text in a new string instance raises
            ' "Value" even though the visible content is unchanged.
            If (Object.ReferenceEquals(Me.ValueField, value) <> true) Then
                Me.ValueField = value
                Me.RaisePropertyChanged("Value")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A single media entry. Its identity, name and artwork reference are strings, its kind and rating
''' ceiling are raw integers, and extra data sits in an ordered KeyValueElem array.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="MediaItem", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class MediaItem
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ArtworkIDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AttributesField() As WebServiceSample.RenlaLia.KeyValueElem
    
    ''' <summary>
    ''' Stored as a plain Integer with no lower or upper bound, so zero and negative values pass
    ''' through unchanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MaxRatingsField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MediaIDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    ''' <summary>
    ''' A raw Integer with no enumeration attached, so the setter accepts any number and compares by
    ''' value.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TypeField As Integer
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ArtworkID() As String
        Get
            Return Me.ArtworkIDField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ArtworkIDField, value) <> true) Then
                Me.ArtworkIDField = value
                Me.RaisePropertyChanged("ArtworkID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Attributes() As WebServiceSample.RenlaLia.KeyValueElem()
        Get
            Return Me.AttributesField
        End Get
        Set
            ' Like MediaCollection.Attributes, this raises only when a different array instance is
            ' assigned. Edits to individual KeyValueElem objects raise events on those elements
            ' instead.
            If (Object.ReferenceEquals(Me.AttributesField, value) <> true) Then
                Me.AttributesField = value
                Me.RaisePropertyChanged("Attributes")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MaxRatings() As Integer
        Get
            Return Me.MaxRatingsField
        End Get
        Set
            If (Me.MaxRatingsField.Equals(value) <> true) Then
                Me.MaxRatingsField = value
                Me.RaisePropertyChanged("MaxRatings")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MediaID() As String
        Get
            Return Me.MediaIDField
        End Get
        Set
            ' MediaID is a string compared by reference, so two MediaItem objects count as the
            ' same entry only if the caller compares the text itself.
            If (Object.ReferenceEquals(Me.MediaIDField, value) <> true) Then
                Me.MediaIDField = value
                Me.RaisePropertyChanged("MediaID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A snapshot of playback state that wraps one MediaItem and adds integer counters and mode values.
''' The counters are stored independently, so nothing here keeps, for example, QueueSongIndex below
''' QueueCount.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="NowPlayingMediaItem", [Namespace]:="http://LanraLor.com/WebService/2009/10"),  _
 System.SerializableAttribute()>  _
Public Class NowPlayingMediaItem
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ControlsField As Integer
    
    ''' <summary>
    ''' Holds a reference to a MediaItem, not a copy of its values, so two NowPlayingMediaItem
    ''' objects given the same instance share it.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MediaItemField As WebServiceSample.RenlaLia.MediaItem
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProgressField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueueCountField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueueDurationField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueueProgressField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueueSongIndexField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RepeatModeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ShuffleModeField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SourceLockedByZoneIDField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StatusField As Integer
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Controls() As Integer
        Get
            Return Me.ControlsField
        End Get
        Set
            If (Me.ControlsField.Equals(value) <> true) Then
                Me.ControlsField = value
                Me.RaisePropertyChanged("Controls")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MediaItem() As WebServiceSample.RenlaLia.MediaItem
        Get
            Return Me.MediaItemField
        End Get
        Set
            ' Assigning a different MediaItem instance raises "MediaItem". Property changes on the
            ' current MediaItem fire only on that item's own event, so a view bound here must also
            ' subscribe to the inner item to see them.
            If (Object.ReferenceEquals(Me.MediaItemField, value) <> true) Then
                Me.MediaItemField = value
                Me.RaisePropertyChanged("MediaItem")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Progress() As Integer
        Get
            Return Me.ProgressField
        End Get
        Set
            ' Progress is stored without any check against QueueDuration, QueueProgress or the
            ' item itself. A value of 0 on a new object raises nothing, because the field already
            ' defaults to 0.
            If (Me.ProgressField.Equals(value) <> true) Then
                Me.ProgressField = value
                Me.RaisePropertyChanged("Progress")
            End If
        End Set
    End Property
    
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
    Public Property QueueDuration() As Integer
        Get
            Return Me.QueueDurationField
        End Get
        Set
            If (Me.QueueDurationField.Equals(value) <> true) Then
                Me.QueueDurationField = value
                Me.RaisePropertyChanged("QueueDuration")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property QueueProgress() As Integer
        Get
            Return Me.QueueProgressField
        End Get
        Set
            ' QueueProgress and Progress are separate counters, and setting one never updates or
            ' raises the other.
            If (Me.QueueProgressField.Equals(value) <> true) Then
                Me.QueueProgressField = value
                Me.RaisePropertyChanged("QueueProgress")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property QueueSongIndex() As Integer
        Get
            Return Me.QueueSongIndexField
        End Get
        Set
            ' No range check is made against QueueCount. With QueueCount 3, setting QueueSongIndex
            ' to 5 is stored and raises "QueueSongIndex" like any other change.
            If (Me.QueueSongIndexField.Equals(value) <> true) Then
                Me.QueueSongIndexField = value
                Me.RaisePropertyChanged("QueueSongIndex")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RepeatMode() As Integer
        Get
            Return Me.RepeatModeField
        End Get
        Set
            If (Me.RepeatModeField.Equals(value) <> true) Then
                Me.RepeatModeField = value
                Me.RaisePropertyChanged("RepeatMode")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ShuffleMode() As Boolean
        Get
            Return Me.ShuffleModeField
        End Get
        Set
            If (Me.ShuffleModeField.Equals(value) <> true) Then
                Me.ShuffleModeField = value
                Me.RaisePropertyChanged("ShuffleMode")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SourceLockedByZoneID() As Integer
        Get
            Return Me.SourceLockedByZoneIDField
        End Get
        Set
            ' Another raw Integer, compared by value. Its default of 0 is indistinguishable from a
            ' received 0, so absence of the element cannot be detected through this property.
            If (Me.SourceLockedByZoneIDField.Equals(value) <> true) Then
                Me.SourceLockedByZoneIDField = value
                Me.RaisePropertyChanged("SourceLockedByZoneID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Status() As Integer
        Get
            Return Me.StatusField
        End Get
        Set
            ' Status is compared by value like the other integers, so repeated updates with the
            ' same number raise nothing and only a change notifies listeners.
            If (Me.StatusField.Equals(value) <> true) Then
                Me.StatusField = value
                Me.RaisePropertyChanged("Status")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Listeners receive this NowPlayingMediaItem as the sender and the property name as text. A
    ''' view refreshing several counters gets one event per changed member, in the order the setters
    ''' run.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
