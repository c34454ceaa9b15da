' A client proxy for a remote zone-and-media service, plus the data classes that travel with its
' calls. A caller builds SystemSvcClient from an application config endpoint or from a binding and
' address, then calls its methods. Each method hands its arguments unchanged to the channel that
' ClientBase creates and opens on first use. The DataContractSerializer turns the classes in the
' nested namespace into XML and back. Any endpoint or credential setting must be in place before
' the first call, and the client must be closed or aborted when done. Every data class carries an
' ExtensionData slot, so members it does not declare survive a receive-and-send round trip.
Option Strict On
Option Explicit On



''' <summary>
''' Every operation follows one pattern: read MyBase.Channel, call the same operation on it, and
''' return the reply if there is one, with no retry, caching or argument check. Failures come out of
''' the channel as exceptions, such as FaultException for service faults, CommunicationException and
''' TimeoutException. After a communication failure the channel is faulted and this instance cannot
''' make further calls, so a new client is needed. Close, and Dispose, which calls it, throw on a
''' faulted channel, so Abort is the way to release it then. DebuggerStepThrough makes the debugger
''' step over these forwarding bodies.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
Public Class SystemSvcClient
    Inherits System.ServiceModel.ClientBase(Of ISystemSvc)
    Implements ISystemSvc
    
    ''' <summary>
    ''' Reads the endpoint for contract ISystemSvc from the application configuration. If the config
    ''' has no endpoint for that contract, or more than one, construction throws
    ''' InvalidOperationException, so a config with several endpoints needs the named overloads.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' endpointConfigurationName must equal the name attribute of an endpoint element in
    ''' configuration. The binding, address and behaviors all come from that one element.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' The binding and behaviors still come from the named config endpoint, and only the address is
    ''' replaced. The string is parsed as an absolute URI, so a malformed value throws
    ''' UriFormatException before any call is made.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Same as the string overload, but an EndpointAddress object can also carry an identity and
    ''' address headers, which a plain string cannot.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Reads no configuration at all. Binding and address come entirely from code, so settings such
    ''' as timeouts and message size quotas are whatever the given Binding object holds.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Info is serialized in full through the CTPlaylistInfo contract. Properties left unset go out
    ''' as their defaults: False, 0 or a nil element. The calling thread blocks until the channel
    ''' call returns or the binding's timeout elapses.
    ''' </summary>
    Public Sub SaveQueueAsPlaylist(ByVal ZoneID As Integer, ByVal Info As WebServiceSample.lanralor.com.WebService._2009._07.CTPlaylistInfo) Implements ISystemSvc.SaveQueueAsPlaylist
        MyBase.Channel.SaveQueueAsPlaylist(ZoneID, Info)
    End Sub
    
    ''' <summary>
    ''' The array can come back as Nothing as well as empty, so check for both before iterating.
    ''' Records from here can be passed straight to UpdateLanraLorPlaylist or
    ''' DeleteLanraLorPlaylist, and their ExtensionData goes back with them.
    ''' </summary>
    Public Function GetLanraLorPlaylists() As WebServiceSample.lanralor.com.WebService._2009._07.CTPlaylistInfo() Implements ISystemSvc.GetLanraLorPlaylists
        ' Each call is a fresh round trip with no caching here, so two calls yield two separate
        ' arrays whose elements are distinct objects, even when the service data has not changed.
        Return MyBase.Channel.GetLanraLorPlaylists
    End Function
    
    ''' <summary>
    ''' The whole record goes over the wire, not just an identifier. A CTPlaylistInfo built with New
    ''' and given only PlaylistID still sends Dynamic False, RepeatMode 0, ShuffleMode False and
    ''' Name as nil.
    ''' </summary>
    Public Sub DeleteLanraLorPlaylist(ByVal Info As WebServiceSample.lanralor.com.WebService._2009._07.CTPlaylistInfo) Implements ISystemSvc.DeleteLanraLorPlaylist
        MyBase.Channel.DeleteLanraLorPlaylist(Info)
    End Sub
    
    ''' <summary>
    ''' The record is sent as it stands. Changing Name on an object read from the playlist list and
    ''' passing it here sends the new Name together with the other four members and any
    ''' ExtensionData unchanged.
    ''' </summary>
    Public Sub UpdateLanraLorPlaylist(ByVal Info As WebServiceSample.lanralor.com.WebService._2009._07.CTPlaylistInfo) Implements ISystemSvc.UpdateLanraLorPlaylist
        MyBase.Channel.UpdateLanraLorPlaylist(Info)
    End Sub
    
    ''' <summary>
    ''' The reply is deserialized into a MediaCollection tree whose nested collections and items are
    ''' all new objects on this side.
    ''' </summary>
    Public Function GetMusicServicesForZone(ByVal ZoneID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.MediaCollection Implements ISystemSvc.GetMusicServicesForZone
        Return MyBase.Channel.GetMusicServicesForZone(ZoneID)
    End Function
    
    ''' <summary>
    ''' StartIndex and MaxItems are forwarded without any bounds check, so negative or oversized
    ''' values reach the service as given. A Nothing IncludeAttributes array or Filter is written as
    ''' a nil element, while an empty array is written as an empty element. The two are distinct on
    ''' the wire.
    ''' </summary>
    Public Function GetMediaCollection(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal Filter As String, ByVal IncludeAttributes() As WebServiceSample.lanralor.com.WebService._2009._07.KeyValueElem) As WebServiceSample.lanralor.com.WebService._2009._07.MediaCollection Implements ISystemSvc.GetMediaCollection
        Return MyBase.Channel.GetMediaCollection(CollectionID, StartIndex, MaxItems, Filter, IncludeAttributes)
    End Function
    
    ''' <summary>
    ''' Same argument layout as GetMediaCollection, except that SearchText and the Integer
    ''' SearchTypesEnum take the place of Filter. Any Enum passed in widens to Integer without a
    ''' cast under Option Strict.
    ''' </summary>
    Public Function SearchMediaCollection(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchText As String, ByVal SearchTypesEnum As Integer, ByVal IncludeAttributes() As WebServiceSample.lanralor.com.WebService._2009._07.KeyValueElem) As WebServiceSample.lanralor.com.WebService._2009._07.MediaCollection Implements ISystemSvc.SearchMediaCollection
        Return MyBase.Channel.SearchMediaCollection(CollectionID, StartIndex, MaxItems, SearchText, SearchTypesEnum, IncludeAttributes)
    End Function
    
    ''' <summary>
    ''' Differs from SearchMediaCollection only in that the fifth argument is named SearchAttribute.
    ''' It is still a plain Integer, forwarded unchanged.
    ''' </summary>
    Public Function SearchMediaCollectionByAttribute(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchText As String, ByVal SearchAttribute As Integer, ByVal IncludeAttributes() As WebServiceSample.lanralor.com.WebService._2009._07.KeyValueElem) As WebServiceSample.lanralor.com.WebService._2009._07.MediaCollection Implements ISystemSvc.SearchMediaCollectionByAttribute
        Return MyBase.Channel.SearchMediaCollectionByAttribute(CollectionID, StartIndex, MaxItems, SearchText, SearchAttribute, IncludeAttributes)
    End Function
    
    ''' <summary>
    ''' AddToQueue is an Integer, not a Boolean, so callers must pass the numeric value the service
    ''' expects. The Integer reply is returned untouched.
    ''' </summary>
    Public Function PlayMediaCollectionOrItem(ByVal ZoneID As Integer, ByVal ItemID As String, ByVal Filter As String, ByVal AddToQueue As Integer) As Integer Implements ISystemSvc.PlayMediaCollectionOrItem
        Return MyBase.Channel.PlayMediaCollectionOrItem(ZoneID, ItemID, Filter, AddToQueue)
    End Function
    
    ''' <summary>
    ''' Returns nothing to the caller. To observe the effect, read the collection again with
    ''' GetMediaCollection.
    ''' </summary>
    Public Sub RefreshMediaCollection(ByVal ZoneID As Integer, ByVal CollectionID As String) Implements ISystemSvc.RefreshMediaCollection
        MyBase.Channel.RefreshMediaCollection(ZoneID, CollectionID)
    End Sub
    
    ''' <summary>
    ''' The only refresh call that takes no ZoneID. It sends just the MediaType Integer.
    ''' </summary>
    Public Sub RefreshMediaCollectionByMediaType(ByVal MediaType As Integer) Implements ISystemSvc.RefreshMediaCollectionByMediaType
        MyBase.Channel.RefreshMediaCollectionByMediaType(MediaType)
    End Sub
    
    ''' <summary>
    ''' This and the other four tuner calls each return a NowPlayingMediaItem deserialized from that
    ''' reply. It is a snapshot that does not change when the tuner state changes later.
    ''' </summary>
    Public Function TunerBand(ByVal ZoneID As Integer, ByVal Band As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.TunerBand
        Return MyBase.Channel.TunerBand(ZoneID, Band)
    End Function
    
    ''' <summary>
    ''' Up is a Boolean, so there are only two directions. Band is forwarded as an Integer with no
    ''' mapping here.
    ''' </summary>
    Public Function TunerStep(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.TunerStep
        Return MyBase.Channel.TunerStep(ZoneID, Band, Up)
    End Function
    
    Public Function TunerSeek(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.TunerSeek
        Return MyBase.Channel.TunerSeek(ZoneID, Band, Up)
    End Function
    
    ''' <summary>
    ''' Start is forwarded as a Boolean. This proxy keeps no state between a call with True and a
    ''' later call with False.
    ''' </summary>
    Public Function TunerScan(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Start As Boolean) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.TunerScan
        Return MyBase.Channel.TunerScan(ZoneID, Band, Start)
    End Function
    
    ''' <summary>
    ''' Station travels as text with no format check here, so any string, including Nothing, is sent
    ''' as given.
    ''' </summary>
    Public Function TunerDirect(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Station As String) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.TunerDirect
        Return MyBase.Channel.TunerDirect(ZoneID, Band, Station)
    End Function
    
    ''' <summary>
    ''' Nothing here checks that the returned Width and Height stay within MaxImageWidthHeight. With
    ''' a text XML encoding, Artwork.Data is sent as base64, about 4/3 of its size: a 50,000-byte
    ''' image becomes 66,668 characters, above the default MaxReceivedMessageSize of 65,536. Large
    ''' images therefore need larger binding quotas, including the reader's MaxArrayLength, or the
    ''' receive fails with a CommunicationException.
    ''' </summary>
    Public Function GetArtwork(ByVal ID As String, ByVal MediaType As Integer, ByVal MaxImageWidthHeight As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.Artwork Implements ISystemSvc.GetArtwork
        Return MyBase.Channel.GetArtwork(ID, MediaType, MaxImageWidthHeight)
    End Function
    
    ''' <summary>
    ''' The proxy holds no copy of the schedule. An index read earlier with GetZoneWakeupSchedule
    ''' can therefore refer to a different entry if the schedule changed between the two calls.
    ''' </summary>
    Public Sub DeleteZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements ISystemSvc.DeleteZoneWakeupScheduleItem
        MyBase.Channel.DeleteZoneWakeupScheduleItem(ZoneID, ItemIndex)
    End Sub
    
    ''' <summary>
    ''' Sends the whole WakeupScheduleItem, including both TimeSetting objects, at the given
    ''' position. Unset members go out as defaults.
    ''' </summary>
    Public Sub UpdateWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer, ByVal Item As WebServiceSample.lanralor.com.WebService._2009._07.WakeupScheduleItem) Implements ISystemSvc.UpdateWakeupScheduleItem
        MyBase.Channel.UpdateWakeupScheduleItem(ZoneID, ItemIndex, Item)
    End Sub
    
    ''' <summary>
    ''' Returns a new array on every call. The elements are separate objects from any earlier reply.
    ''' </summary>
    Public Function GetZoneGroupInfo(ByVal ZoneGroupID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.ZoneGroupItem() Implements ISystemSvc.GetZoneGroupInfo
        Return MyBase.Channel.GetZoneGroupInfo(ZoneGroupID)
    End Function
    
    ''' <summary>
    ''' Takes no arguments at all. The ZoneInfo reply is returned as deserialized.
    ''' </summary>
    Public Function RecordZoneGroup() As WebServiceSample.lanralor.com.WebService._2009._07.ZoneInfo Implements ISystemSvc.RecordZoneGroup
        Return MyBase.Channel.RecordZoneGroup
    End Function
    
    ''' <summary>
    ''' Identifies the group only by its Integer ID. No object state is sent.
    ''' </summary>
    Public Sub DeleteZoneGroup(ByVal ZoneGroupID As Integer) Implements ISystemSvc.DeleteZoneGroup
        MyBase.Channel.DeleteZoneGroup(ZoneGroupID)
    End Sub
    
    ''' <summary>
    ''' The group ID and the full item are sent together, so the item's own fields go out exactly as
    ''' they are set on the object.
    ''' </summary>
    Public Sub UpdateZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As WebServiceSample.lanralor.com.WebService._2009._07.ZoneGroupItem) Implements ISystemSvc.UpdateZoneGroupItem
        MyBase.Channel.UpdateZoneGroupItem(ZoneGroupID, Item)
    End Sub
    
    ''' <summary>
    ''' Unlike the update and add calls, this one names the member by ZoneID rather than by a
    ''' ZoneGroupItem object.
    ''' </summary>
    Public Sub DeleteZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal ZoneID As Integer) Implements ISystemSvc.DeleteZoneGroupItem
        MyBase.Channel.DeleteZoneGroupItem(ZoneGroupID, ZoneID)
    End Sub
    
    ''' <summary>
    ''' Same arguments as UpdateZoneGroupItem. The two differ only in which service operation the
    ''' channel invokes.
    ''' </summary>
    Public Sub AddZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As WebServiceSample.lanralor.com.WebService._2009._07.ZoneGroupItem) Implements ISystemSvc.AddZoneGroupItem
        MyBase.Channel.AddZoneGroupItem(ZoneGroupID, Item)
    End Sub
    
    ''' <summary>
    ''' A single-source lookup by Integer ID. GetAllSourcesInfo returns the whole set in one call.
    ''' </summary>
    Public Function GetSourceInfo(ByVal SourceID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.SourceInfo Implements ISystemSvc.GetSourceInfo
        Return MyBase.Channel.GetSourceInfo(SourceID)
    End Function
    
    ''' <summary>
    ''' One round trip returns every source as an array, instead of one GetSourceInfo call per ID.
    ''' </summary>
    Public Function GetAllSourcesInfo() As WebServiceSample.lanralor.com.WebService._2009._07.SourceInfo() Implements ISystemSvc.GetAllSourcesInfo
        Return MyBase.Channel.GetAllSourcesInfo
    End Function
    
    ''' <summary>
    ''' Name is sent as given. A Nothing value goes out as a nil element rather than as an empty
    ''' string.
    ''' </summary>
    Public Sub SetSourceName(ByVal SourceID As Integer, ByVal Name As String) Implements ISystemSvc.SetSourceName
        MyBase.Channel.SetSourceName(SourceID, Name)
    End Sub
    
    Public Sub SetSourceHidden(ByVal SourceID As Integer, ByVal Hidden As Boolean) Implements ISystemSvc.SetSourceHidden
        MyBase.Channel.SetSourceHidden(SourceID, Hidden)
    End Sub
    
    ''' <summary>
    ''' Returns a NowPlayingMediaItem snapshot for one zone. Poll again to see changes.
    ''' </summary>
    Public Function GetCurrentSong(ByVal ZoneID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.GetCurrentSong
        Return MyBase.Channel.GetCurrentSong(ZoneID)
    End Function
    
    ''' <summary>
    ''' Returns one array for the whole system in one round trip, instead of one GetCurrentSong call
    ''' per zone.
    ''' </summary>
    Public Function GetCurrentSongForAllSources() As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem() Implements ISystemSvc.GetCurrentSongForAllSources
        Return MyBase.Channel.GetCurrentSongForAllSources
    End Function
    
    ''' <summary>
    ''' NextSong, PreviousSong and SetPositionInSong return the reply's NowPlayingMediaItem. The
    ''' Subs below return nothing, so their effect can only be seen through a later GetCurrentSong.
    ''' </summary>
    Public Function NextSong(ByVal ZoneID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.NextSong
        Return MyBase.Channel.NextSong(ZoneID)
    End Function
    
    Public Function PreviousSong(ByVal ZoneID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.PreviousSong
        Return MyBase.Channel.PreviousSong(ZoneID)
    End Function
    
    ''' <summary>
    ''' Position is an Integer forwarded without a range check against Progress or any duration
    ''' field.
    ''' </summary>
    Public Function SetPositionInSong(ByVal ZoneID As Integer, ByVal Position As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingMediaItem Implements ISystemSvc.SetPositionInSong
        Return MyBase.Channel.SetPositionInSong(ZoneID, Position)
    End Function
    
    ''' <summary>
    ''' PlaySong, PauseSong and StopSong take only a ZoneID and return no state.
    ''' </summary>
    Public Sub PlaySong(ByVal ZoneID As Integer) Implements ISystemSvc.PlaySong
        MyBase.Channel.PlaySong(ZoneID)
    End Sub
    
    Public Sub PauseSong(ByVal ZoneID As Integer) Implements ISystemSvc.PauseSong
        MyBase.Channel.PauseSong(ZoneID)
    End Sub
    
    Public Sub StopSong(ByVal ZoneID As Integer) Implements ISystemSvc.StopSong
        MyBase.Channel.StopSong(ZoneID)
    End Sub
    
    ''' <summary>
    ''' Shuffle is a Boolean here, while repeat below is an Integer. This mirrors the ShuffleMode
    ''' and RepeatMode types in the data classes.
    ''' </summary>
    Public Sub SetQueueShuffleMode(ByVal ZoneID As Integer, ByVal ShuffleMode As Boolean) Implements ISystemSvc.SetQueueShuffleMode
        MyBase.Channel.SetQueueShuffleMode(ZoneID, ShuffleMode)
    End Sub
    
    ''' <summary>
    ''' RepeatMode is forwarded as a bare Integer. No enumeration in this file constrains it.
    ''' </summary>
    Public Sub SetQueueRepeatMode(ByVal ZoneID As Integer, ByVal RepeatMode As Integer) Implements ISystemSvc.SetQueueRepeatMode
        MyBase.Channel.SetQueueRepeatMode(ZoneID, RepeatMode)
    End Sub
    
    ''' <summary>
    ''' Rating is an Integer sent unchecked.
    ''' </summary>
    Public Sub SetRating(ByVal ZoneID As Integer, ByVal Rating As Integer) Implements ISystemSvc.SetRating
        MyBase.Channel.SetRating(ZoneID, Rating)
    End Sub
    
    ''' <summary>
    ''' StartIndex and MaxItems are forwarded unchecked, so paging through a queue is the caller's
    ''' loop: advance StartIndex by the number of items received each time.
    ''' </summary>
    Public Function GetCurrentQueue(ByVal ZoneID As Integer, ByVal StartIndex As Integer, ByVal MaxItems As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.NowPlayingQueue Implements ISystemSvc.GetCurrentQueue
        Return MyBase.Channel.GetCurrentQueue(ZoneID, StartIndex, MaxItems)
    End Function
    
    ''' <summary>
    ''' Removes by position. Queue positions read before this call may no longer match afterwards,
    ''' because the proxy keeps no queue copy.
    ''' </summary>
    Public Sub DeleteQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements ISystemSvc.DeleteQueueItem
        MyBase.Channel.DeleteQueueItem(ZoneID, ItemIndex)
    End Sub
    
    ''' <summary>
    ''' Takes only the zone, and returns nothing.
    ''' </summary>
    Public Sub DeleteQueue(ByVal ZoneID As Integer) Implements ISystemSvc.DeleteQueue
        MyBase.Channel.DeleteQueue(ZoneID)
    End Sub
    
    Public Sub PlayQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements ISystemSvc.PlayQueueItem
        MyBase.Channel.PlayQueueItem(ZoneID, ItemIndex)
    End Sub
    
    ''' <summary>
    ''' AtItemIndex and InsertBeforeItemIndex are both positions in the same queue, forwarded as
    ''' given with no check that they differ or are in range.
    ''' </summary>
    Public Sub MoveQueueItem(ByVal ZoneID As Integer, ByVal AtItemIndex As Integer, ByVal InsertBeforeItemIndex As Integer) Implements ISystemSvc.MoveQueueItem
        MyBase.Channel.MoveQueueItem(ZoneID, AtItemIndex, InsertBeforeItemIndex)
    End Sub
    
    ''' <summary>
    ''' Both info calls take no arguments and return the reply object as deserialized.
    ''' </summary>
    Public Function GetSystemInfo() As WebServiceSample.lanralor.com.WebService._2009._07.SystemInfo Implements ISystemSvc.GetSystemInfo
        Return MyBase.Channel.GetSystemInfo
    End Function
    
    Public Function GetApplicationInfo() As WebServiceSample.lanralor.com.WebService._2009._07.ApplicationInfo Implements ISystemSvc.GetApplicationInfo
        Return MyBase.Channel.GetApplicationInfo
    End Function
    
    Public Function GetZoneInfo(ByVal ZoneID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.ZoneInfo Implements ISystemSvc.GetZoneInfo
        Return MyBase.Channel.GetZoneInfo(ZoneID)
    End Function
    
    ''' <summary>
    ''' Returns a new ZoneInfo array for every zone in one round trip.
    ''' </summary>
    Public Function GetAllZonesInfo() As WebServiceSample.lanralor.com.WebService._2009._07.ZoneInfo() Implements ISystemSvc.GetAllZonesInfo
        Return MyBase.Channel.GetAllZonesInfo
    End Function
    
    ''' <summary>
    ''' The only power call without a ZoneID. Power and SleepDelay go together in one message.
    ''' </summary>
    Public Sub SetAllZonesPower(ByVal Power As Boolean, ByVal SleepDelay As Integer) Implements ISystemSvc.SetAllZonesPower
        MyBase.Channel.SetAllZonesPower(Power, SleepDelay)
    End Sub
    
    ''' <summary>
    ''' Nothing distinguishes a Nothing Name from an empty one here. Nothing is sent as nil, and an
    ''' empty string is sent as an empty element.
    ''' </summary>
    Public Sub SetZoneName(ByVal ZoneID As Integer, ByVal Name As String) Implements ISystemSvc.SetZoneName
        MyBase.Channel.SetZoneName(ZoneID, Name)
    End Sub
    
    Public Sub SetZonePower(ByVal ZoneID As Integer, ByVal Power As Boolean) Implements ISystemSvc.SetZonePower
        MyBase.Channel.SetZonePower(ZoneID, Power)
    End Sub
    
    ''' <summary>
    ''' SourceID here is the same kind of Integer identifier as GetSourceInfo takes, and it is
    ''' forwarded unchecked.
    ''' </summary>
    Public Sub SetZoneSource(ByVal ZoneID As Integer, ByVal SourceID As Integer) Implements ISystemSvc.SetZoneSource
        MyBase.Channel.SetZoneSource(ZoneID, SourceID)
    End Sub
    
    Public Sub SetZoneMute(ByVal ZoneID As Integer, ByVal Mute As Boolean) Implements ISystemSvc.SetZoneMute
        MyBase.Channel.SetZoneMute(ZoneID, Mute)
    End Sub
    
    ''' <summary>
    ''' Volume is an Integer with no range check or clamping in this proxy. Any limit, such as one
    ''' set through SetZoneMaxVolume, is not applied here.
    ''' </summary>
    Public Sub SetZoneVolume(ByVal ZoneID As Integer, ByVal Volume As Integer) Implements ISystemSvc.SetZoneVolume
        MyBase.Channel.SetZoneVolume(ZoneID, Volume)
    End Sub
    
    Public Sub SetZoneHidden(ByVal ZoneID As Integer, ByVal Hidden As Boolean) Implements ISystemSvc.SetZoneHidden
        MyBase.Channel.SetZoneHidden(ZoneID, Hidden)
    End Sub
    
    Public Sub SetZoneDND(ByVal ZoneID As Integer, ByVal DND As Boolean) Implements ISystemSvc.SetZoneDND
        MyBase.Channel.SetZoneDND(ZoneID, DND)
    End Sub
    
    ''' <summary>
    ''' SourcesEnabled is a single Integer, not an array, so all of its meaning is in the numeric
    ''' value the caller builds.
    ''' </summary>
    Public Sub SetZoneSourcesEnabled(ByVal ZoneID As Integer, ByVal SourcesEnabled As Integer) Implements ISystemSvc.SetZoneSourcesEnabled
        MyBase.Channel.SetZoneSourcesEnabled(ZoneID, SourcesEnabled)
    End Sub
    
    Public Sub SetZoneKeypadLock(ByVal ZoneID As Integer, ByVal KeypadLock As Boolean) Implements ISystemSvc.SetZoneKeypadLock
        MyBase.Channel.SetZoneKeypadLock(ZoneID, KeypadLock)
    End Sub
    
    Public Sub SetZonePartyMode(ByVal ZoneID As Integer, ByVal PartyMode As Boolean) Implements ISystemSvc.SetZonePartyMode
        MyBase.Channel.SetZonePartyMode(ZoneID, PartyMode)
    End Sub
    
    Public Sub SetZoneMasterMode(ByVal ZoneID As Integer, ByVal MasterMode As Boolean) Implements ISystemSvc.SetZoneMasterMode
        MyBase.Channel.SetZoneMasterMode(ZoneID, MasterMode)
    End Sub
    
    ''' <summary>
    ''' Balance, Bass and Treble are each sent as a raw Integer, without clamping or conversion.
    ''' </summary>
    Public Sub SetZoneBalance(ByVal ZoneID As Integer, ByVal Balance As Integer) Implements ISystemSvc.SetZoneBalance
        MyBase.Channel.SetZoneBalance(ZoneID, Balance)
    End Sub
    
    Public Sub SetZoneBass(ByVal ZoneID As Integer, ByVal Bass As Integer) Implements ISystemSvc.SetZoneBass
        MyBase.Channel.SetZoneBass(ZoneID, Bass)
    End Sub
    
    Public Sub SetZoneTreble(ByVal ZoneID As Integer, ByVal Treble As Integer) Implements ISystemSvc.SetZoneTreble
        MyBase.Channel.SetZoneTreble(ZoneID, Treble)
    End Sub
    
    Public Sub SetZoneLoudness(ByVal ZoneID As Integer, ByVal Loudness As Boolean) Implements ISystemSvc.SetZoneLoudness
        MyBase.Channel.SetZoneLoudness(ZoneID, Loudness)
    End Sub
    
    ''' <summary>
    ''' MaxVolume, PowerOnVolume and PageVolume are separate settings, each forwarded unchanged. The
    ''' proxy does not relate them to one another or to SetZoneVolume.
    ''' </summary>
    Public Sub SetZoneMaxVolume(ByVal ZoneID As Integer, ByVal MaxVolume As Integer) Implements ISystemSvc.SetZoneMaxVolume
        MyBase.Channel.SetZoneMaxVolume(ZoneID, MaxVolume)
    End Sub
    
    Public Sub SetZonePowerOnVolume(ByVal ZoneID As Integer, ByVal PowerOnVolume As Integer) Implements ISystemSvc.SetZonePowerOnVolume
        MyBase.Channel.SetZonePowerOnVolume(ZoneID, PowerOnVolume)
    End Sub
    
    Public Sub SetZoneResetVolumeOnPower(ByVal ZoneID As Integer, ByVal ResetVolumeOnPower As Boolean) Implements ISystemSvc.SetZoneResetVolumeOnPower
        MyBase.Channel.SetZoneResetVolumeOnPower(ZoneID, ResetVolumeOnPower)
    End Sub
    
    Public Sub SetZoneEnableExtMuteOrPage(ByVal ZoneID As Integer, ByVal Enable As Boolean) Implements ISystemSvc.SetZoneEnableExtMuteOrPage
        MyBase.Channel.SetZoneEnableExtMuteOrPage(ZoneID, Enable)
    End Sub
    
    Public Sub SetZonePageVolume(ByVal ZoneID As Integer, ByVal PageVolume As Integer) Implements ISystemSvc.SetZonePageVolume
        MyBase.Channel.SetZonePageVolume(ZoneID, PageVolume)
    End Sub
    
    ''' <summary>
    ''' The flag and the delay travel in one message, so disabling sleep still sends whatever
    ''' SleepDelay is passed.
    ''' </summary>
    Public Sub SetZoneSleep(ByVal ZoneID As Integer, ByVal EnableSleep As Boolean, ByVal SleepDelay As Integer) Implements ISystemSvc.SetZoneSleep
        MyBase.Channel.SetZoneSleep(ZoneID, EnableSleep, SleepDelay)
    End Sub
    
    ''' <summary>
    ''' Returns the schedule as an array of new objects. Their positions are the kind of index that
    ''' the update and delete schedule calls take.
    ''' </summary>
    Public Function GetZoneWakeupSchedule(ByVal ZoneID As Integer) As WebServiceSample.lanralor.com.WebService._2009._07.WakeupScheduleItem() Implements ISystemSvc.GetZoneWakeupSchedule
        Return MyBase.Channel.GetZoneWakeupSchedule(ZoneID)
    End Function
    
    ''' <summary>
    ''' Adds by value. Nothing in the returned data ties the caller's object to the stored entry.
    ''' </summary>
    Public Sub AddZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal Item As WebServiceSample.lanralor.com.WebService._2009._07.WakeupScheduleItem) Implements ISystemSvc.AddZoneWakeupScheduleItem
        MyBase.Channel.AddZoneWakeupScheduleItem(ZoneID, Item)
    End Sub
End Class

Namespace lanralor.com.WebService._2009._07
    
    ''' <summary>
    ''' The Name and Namespace in DataContractAttribute must match the service's contract exactly,
    ''' including letter case. On a mismatch, incoming elements do not line up with these members
    ''' and their values are lost on receive.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CTPlaylistInfo", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class CTPlaylistInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' Stays Nothing on objects made with New. The serializer fills it on receive with elements
        ''' this class does not declare, and writes them back out on send.
        ''' </summary>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Because no DataMember sets Order, the serializer writes members alphabetically: Dynamic,
        ''' Name, PlaylistID, RepeatMode, ShuffleMode. Renaming a property changes both its element
        ''' name and this order.
        ''' </summary>
        Private DynamicField As Boolean
        
        Private NameField As String
        
        Private PlaylistIDField As String
        
        Private RepeatModeField As Integer
        
        Private ShuffleModeField As Boolean
        
        ''' <summary>
        ''' Clearing this on a received object drops the undeclared members on the next send.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The DataMember defaults apply: IsRequired is False and EmitDefaultValue is True. A
        ''' missing element on receive leaves False, and the value is always written on send.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Dynamic() As Boolean
            Get
                Return Me.DynamicField
            End Get
            Set
                Me.DynamicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing Name is written as a nil element.
        ''' </summary>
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
        Public Property PlaylistID() As String
            Get
                Return Me.PlaylistIDField
            End Get
            Set
                Me.PlaylistIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a plain Integer, with no enumeration or range check.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RepeatMode() As Integer
            Get
                Return Me.RepeatModeField
            End Get
            Set
                Me.RepeatModeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ShuffleMode() As Boolean
            Get
                Return Me.ShuffleModeField
            End Get
            Set
                Me.ShuffleModeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A tree: each MediaCollection can hold child collections in MediaCollections and leaves in
    ''' MediaItems. Each can be Nothing if the reply omits it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MediaCollection", [Namespace]:="http://LanraLor.com/WebService/2009/07"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class MediaCollection
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' Same round-trip role as in CTPlaylistInfo, holding elements the reply carries that this
        ''' class does not declare.
        ''' </summary>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private AllowAddToQueueField As Boolean
        
        Private AllowDeleteItemsField As Boolean
        
        Private AllowLibraryRefreshField As Boolean
        
        Private AllowSelectField As Boolean
        
        Private ArtworkIDField As String
        
        ''' <summary>
        ''' An ordered array of pairs, not a dictionary. Duplicate keys are kept as received, and
        ''' finding a key means scanning the array.
        ''' </summary>
        Private AttributesField() As KeyValueElem
        
        Private IDField As String
        
        ''' <summary>
        ''' Self-referencing, so nesting depth depends only on the reply. Deep trees add several XML
        ''' levels each and can exceed the reader's MaxDepth quota.
        ''' </summary>
        Private MediaCollectionsField() As MediaCollection
        
        Private MediaItemsField() As MediaItem
        
        Private NameField As String
        
        ''' <summary>
        ''' A separate Integer. Nothing here keeps it equal to the length of MediaItems or
        ''' MediaCollections.
        ''' </summary>
        Private TotalItemsAvailableField As Integer
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Allow flags are plain Booleans that nothing in the proxy consults. Calls on a
        ''' collection are not blocked when a flag is False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AllowAddToQueue() As Boolean
            Get
                Return Me.AllowAddToQueueField
            End Get
            Set
                Me.AllowAddToQueueField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AllowDeleteItems() As Boolean
            Get
                Return Me.AllowDeleteItemsField
            End Get
            Set
                Me.AllowDeleteItemsField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AllowLibraryRefresh() As Boolean
            Get
                Return Me.AllowLibraryRefreshField
            End Get
            Set
                Me.AllowLibraryRefreshField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AllowSelect() As Boolean
            Get
                Return Me.AllowSelectField
            End Get
            Set
                Me.AllowSelectField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ArtworkID() As String
            Get
                Return Me.ArtworkIDField
            End Get
            Set
                Me.ArtworkIDField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attributes() As KeyValueElem()
            Get
                Return Me.AttributesField
            End Get
            Set
                Me.AttributesField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID() As String
            Get
                Return Me.IDField
            End Get
            Set
                Me.IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing on receive, not an empty array, when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MediaCollections() As MediaCollection()
            Get
                Return Me.MediaCollectionsField
            End Get
            Set
                Me.MediaCollectionsField = value
            End Set
        End Property
        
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
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                Me.NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When the element is absent on receive, it keeps the Integer default of 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalItemsAvailable() As Integer
            Get
                Return Me.TotalItemsAvailableField
            End Get
            Set
                Me.TotalItemsAvailableField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A single string pair, used both in request arrays such as IncludeAttributes and inside
    ''' MediaCollection and MediaItem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="KeyValueElem", [Namespace]:="http://LanraLor.com/WebService/2009/07"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class KeyValueElem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private KeyField As String
        
        Private ValueField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Neither Key nor Value is checked. Nothing is written as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Key() As String
            Get
                Return Me.KeyField
            End Get
            Set
                Me.KeyField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.ValueField
            End Get
            Set
                Me.ValueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A leaf record that appears in MediaCollection.MediaItems and as
    ''' NowPlayingMediaItem.MediaItem.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MediaItem", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class MediaItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private ArtworkIDField As String
        
        Private AttributesField() As KeyValueElem
        
        Private MediaIDField As String
        
        Private NameField As String
        
        ''' <summary>
        ''' Held as a bare Integer with no enumeration.
        ''' </summary>
        Private TypeField As Integer
        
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
                Me.ArtworkIDField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attributes() As KeyValueElem()
            Get
                Return Me.AttributesField
            End Get
            Set
                Me.AttributesField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MediaID() As String
            Get
                Return Me.MediaIDField
            End Get
            Set
                Me.MediaIDField = value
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
    ''' The state snapshot returned by the tuner, song and position calls. Every field is read once
    ''' at deserialization and is never updated.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="NowPlayingMediaItem", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class NowPlayingMediaItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private ControlsField As Integer
        
        ''' <summary>
        ''' A nested MediaItem. It is Nothing when the reply carries no such element, so check it
        ''' before reading Name or MediaID.
        ''' </summary>
        Private MediaItemField As MediaItem
        
        Private ProgressField As Integer
        
        Private QueueCountField As Integer
        
        Private QueueDurationField As Integer
        
        Private QueueProgressField As Integer
        
        Private QueueSongIndexField As Integer
        
        Private RepeatModeField As Integer
        
        Private ShuffleModeField As Boolean
        
        Private SourceLockedByZoneIDField As Integer
        
        Private StatusField As Integer
        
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
                Me.ControlsField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MediaItem() As MediaItem
            Get
                Return Me.MediaItemField
            End Get
            Set
                Me.MediaItemField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Progress() As Integer
            Get
                Return Me.ProgressField
            End Get
            Set
                Me.ProgressField = value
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
        Public Property QueueDuration() As Integer
            Get
                Return Me.QueueDurationField
            End Get
            Set
                Me.QueueDurationField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QueueProgress() As Integer
            Get
                Return Me.QueueProgressField
            End Get
            Set
                Me.QueueProgressField = value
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
        Public Property RepeatMode() As Integer
            Get
                Return Me.RepeatModeField
            End Get
            Set
                Me.RepeatModeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ShuffleMode() As Boolean
            Get
                Return Me.ShuffleModeField
            End Get
            Set
                Me.ShuffleModeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Integer. An absent element leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SourceLockedByZoneID() As Integer
            Get
                Return Me.SourceLockedByZoneIDField
            End Get
            Set
                Me.SourceLockedByZoneIDField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As Integer
            Get
                Return Me.StatusField
            End Get
            Set
                Me.StatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Image payload returned by GetArtwork. Width, Height and Type are plain Integers reported
    ''' alongside the bytes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Artwork", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class Artwork
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Written as base64 text under XML encoding. Nothing here checks that its length matches
        ''' Width and Height.
        ''' </summary>
        Private DataField() As Byte
        
        Private HeightField As Integer
        
        Private TypeField As Integer
        
        Private WidthField As Integer
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Data() As Byte()
            Get
                Return Me.DataField
            End Get
            Set
                Me.DataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Height() As Integer
            Get
                Return Me.HeightField
            End Get
            Set
                Me.HeightField = value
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Width() As Integer
            Get
                Return Me.WidthField
            End Get
            Set
                Me.WidthField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sent whole by the add and update schedule calls. A new instance has DaysOfTheWeek 0, Enabled
    ''' False, Volume 0, SourceID 0, and Nothing for both times and both strings.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="WakeupScheduleItem", [Namespace]:="http://LanraLor.com/WebService/2009/07")>  _
    Public Class WakeupScheduleItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private DaysOfTheWeekField As Integer
        
        Private EnabledField As Boolean
        
        ''' <summary>
        ''' TimeSetting is a class, so assigning one instance to both StartTime and EndTime makes
        ''' them the same object. Setting Hour on one then changes the other too.
        ''' </summary>
        Private EndTimeField As TimeSetting
        
        Private NameField As String
        
        Private PlaylistIDField As String
        
        Private SourceIDField As Integer
        
        Private StartTimeField As TimeSetting
        
        Private VolumeField As Integer
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer sent unchanged. Any meaning of its value is left to the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DaysOfTheWeek() As Integer
            Get
                Return Me.DaysOfTheWeekField
            End Get
            Set
                Me.DaysOfTheWeekField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Enabled() As Boolean
            Get
                Return Me.EnabledField
            End Get
            Set
                Me.EnabledField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EndTime() As TimeSetting
            Get
                Return Me.EndTimeField
            End Get
            Set
                Me.EndTimeField = value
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
        Public Property PlaylistID() As String
            Get
                Return Me.PlaylistIDField
            End Get
            Set
                Me.PlaylistIDField = value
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
        Public Property StartTime() As TimeSetting
            Get
                Return Me.StartTimeField
            End Get
            Set
                Me.StartTimeField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Volume() As Integer
            Get
                Return Me.VolumeField
            End Get
            Set
                Me.VolumeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Only Hour and Minute, plus the extension slot. No date or time zone travels with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TimeSetting", [Namespace]:="http://LanraLor.com/WebService/2009/07"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TimeSetting
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private HourField As Integer
        
        Private MinuteField As Integer
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No range check. An Hour of 25 or -1 is sent as that number.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Hour() As Integer
            Get
                Return Me.HourField
            End Get
            Set
                Me.HourField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Hour, Minute is forwarded without range checks, so 60 goes out as 60.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Minute() As Integer
            Get
                Return Me.MinuteField
            End Get
            Set
                Me.MinuteField = value
            End Set
        End Property
    End Class
End Namespace
