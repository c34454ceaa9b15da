Imports System.ServiceModel

''' <summary>
''' The ServiceContract namespace qualifies every message element and the default action strings,
''' and ConfigurationName is the name that a client endpoint's contract setting in configuration
''' must use to bind to this interface. Changing either stops existing endpoints or peers from
''' matching.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("System.ServiceModel", "3.0.0.0")> _
<ServiceContract([Namespace]:="http://LanraLor.com/WebService/2009/07", ConfigurationName:="ISystemSvc")> _
Public Interface ISystemSvc

#Region "LanraLor Playlists"
    ''' <summary>
    ''' Each OperationContract sets Action and ReplyAction explicitly, and WCF dispatches incoming
    ''' SOAP messages by the Action header. Both strings must match the service's exactly, so they
    ''' must not be edited on their own. SaveQueueAsPlaylist is a Sub without IsOneWay, so the
    ''' caller still waits for an empty reply and receives any fault.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SaveQueueAsPlaylist", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SaveQueueAsPlaylistResponse")> _
    Sub SaveQueueAsPlaylist(ByVal ZoneID As Integer, ByVal Info As LanraLor.com.WebService._2009._07.CTPlaylistInfo)

    ''' <summary>
    ''' Takes no arguments and returns the whole array in one reply, with no paging window. A large
    ''' list therefore arrives in a single message, bounded by the binding's message size quota.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetLanraLorPlaylists", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetLanraLorPlaylistsResponse")> _
    Function GetLanraLorPlaylists() As LanraLor.com.WebService._2009._07.CTPlaylistInfo()

    ''' <summary>
    ''' Only the CTPlaylistInfo object is sent. Whatever identifies the playlist to delete must
    ''' travel inside that object, unlike SaveQueueAsPlaylist, which also passes a ZoneID.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteLanraLorPlaylist", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteLanraLorPlaylistResponse")> _
    Sub DeleteLanraLorPlaylist(ByVal Info As LanraLor.com.WebService._2009._07.CTPlaylistInfo)

    ''' <summary>
    ''' Uses the same single-object shape as DeleteLanraLorPlaylist, so identity and new values
    ''' arrive together in one CTPlaylistInfo.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/UpdateLanraLorPlaylist", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/UpdateLanraLorPlaylistResponse")> _
    Sub UpdateLanraLorPlaylist(ByVal Info As LanraLor.com.WebService._2009._07.CTPlaylistInfo)
#End Region

#Region "Music Collection"
    ''' <summary>
    ''' Is scoped by ZoneID and returns a single MediaCollection rather than an array. Any list of
    ''' services has to sit inside that object.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetMusicServicesForZone", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetMusicServicesForZoneResponse")> _
    Function GetMusicServicesForZone(ByVal ZoneID As Integer) As LanraLor.com.WebService._2009._07.MediaCollection

    ''' <summary>
    ''' The window is given as StartIndex and MaxItems on every call, and the contract carries no
    ''' session or cursor. Each request must therefore restate CollectionID, Filter and
    ''' IncludeAttributes for every page. Parameter names become message element names, so renaming
    ''' one changes the wire format.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetMediaCollection", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetMediaCollectionResponse")> _
    Function GetMediaCollection(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal Filter As String, ByVal IncludeAttributes As LanraLor.com.WebService._2009._07.KeyValueElem()) As LanraLor.com.WebService._2009._07.MediaCollection

    ''' <summary>
    ''' Has the same shape as GetMediaCollection, except that SearchTypesEnum, a plain Int32 on the
    ''' wire, takes the place of Filter. The contract itself does not restrict its value, so the
    ''' service has to validate it.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SearchMediaCollection", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SearchMediaCollectionResponse")> _
    Function SearchMediaCollection(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchText As String, ByVal SearchTypesEnum As Integer, ByVal IncludeAttributes As LanraLor.com.WebService._2009._07.KeyValueElem()) As LanraLor.com.WebService._2009._07.MediaCollection

    ''' <summary>
    ''' Differs from SearchMediaCollection only in the fifth parameter, SearchAttribute, which is
    ''' also an unconstrained Int32. The two operations stay distinct because each has its own name
    ''' and Action, and WCF does not allow overloaded operation names.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SearchMediaCollectionByAttribute", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SearchMediaCollectionByAttributeResponse")> _
    Function SearchMediaCollectionByAttribute(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchText As String, ByVal SearchAttribute As Integer, ByVal IncludeAttributes As LanraLor.com.WebService._2009._07.KeyValueElem()) As LanraLor.com.WebService._2009._07.MediaCollection

    ''' <summary>
    ''' AddToQueue is an Integer, not a Boolean, so any Int32 value passes the contract. The Integer
    ''' result is returned to the caller in the reply message.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PlayMediaCollectionOrItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PlayMediaCollectionOrItemResponse")> _
    Function PlayMediaCollectionOrItem(ByVal ZoneID As Integer, ByVal ItemID As String, ByVal Filter As String, ByVal AddToQueue As Integer) As Integer

    ''' <summary>
    ''' Is a request-reply Sub, so the client blocks until the service returns from the refresh or
    ''' the binding's send timeout elapses.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/RefreshMediaCollection", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/RefreshMediaCollectionResponse")> _
    Sub RefreshMediaCollection(ByVal ZoneID As Integer, ByVal CollectionID As String)

    ''' <summary>
    ''' Is keyed only by MediaType, with no ZoneID or CollectionID, unlike RefreshMediaCollection.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/RefreshMediaCollectionByMediaType", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/RefreshMediaCollectionByMediaTypeResponse")> _
    Sub RefreshMediaCollectionByMediaType(ByVal MediaType As Integer)
#End Region

#Region "Tuner"
    ''' <summary>
    ''' Each tuner operation returns a NowPlayingMediaItem, the same type as GetCurrentSong. A
    ''' client therefore gets the resulting state in the same round trip without a second call.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerBand", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerBandResponse")> _
    Function TunerBand(ByVal ZoneID As Integer, ByVal Band As Integer) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    ''' <summary>
    ''' Up is a Boolean, so each call carries one direction. Band is repeated on every tuner call
    ''' rather than held by the service between calls.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerStep", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerStepResponse")> _
    Function TunerStep(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    ''' <summary>
    ''' Has the same signature as TunerStep, and is kept separate only by its operation name and
    ''' Action.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerSeek", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerSeekResponse")> _
    Function TunerSeek(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    ''' <summary>
    ''' Start is a Boolean, so one operation carries both the start and the stop request.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerScan", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerScanResponse")> _
    Function TunerScan(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Start As Boolean) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    ''' <summary>
    ''' Station is sent as a String rather than a number, so the contract places no format on it.
    ''' Parsing and range checks are left to the service.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerDirect", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/TunerDirectResponse")> _
    Function TunerDirect(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Station As String) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem
#End Region

#Region "Artwork"
    ''' <summary>
    ''' MaxImageWidthHeight is one Int32 for both dimensions. ID is a String while MediaType is an
    ''' Int32, and both are needed to address the artwork.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetArtwork", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetArtworkResponse")> _
    Function GetArtwork(ByVal ID As String, ByVal MediaType As Integer, ByVal MaxImageWidthHeight As Integer) As LanraLor.com.WebService._2009._07.Artwork
#End Region

#Region "Wakeup Schedule"
    ''' <summary>
    ''' The schedule entry is addressed by ZoneID plus an integer ItemIndex, not by an identifier
    ''' carried in the item.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteZoneWakeupScheduleItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteZoneWakeupScheduleItemResponse")> _
    Sub DeleteZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer)

    ''' <summary>
    ''' Pairs ItemIndex with a full WakeupScheduleItem, so the target position and the replacement
    ''' values are sent separately in one request.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/UpdateWakeupScheduleItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/UpdateWakeupScheduleItemResponse")> _
    Sub UpdateWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer, ByVal Item As LanraLor.com.WebService._2009._07.WakeupScheduleItem)
#End Region

#Region "Zone Groups"
    ''' <summary>
    ''' Returns an array of ZoneGroupItem for one ZoneGroupID. The array may be empty or absent in
    ''' the reply, so callers should handle both cases.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetZoneGroupInfo", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetZoneGroupInfoResponse")> _
    Function GetZoneGroupInfo(ByVal ZoneGroupID As Integer) As LanraLor.com.WebService._2009._07.ZoneGroupItem()

    ''' <summary>
    ''' Takes no arguments and returns a ZoneInfo, so everything the caller learns about what was
    ''' recorded comes back in that return value.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/RecordZoneGroup", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/RecordZoneGroupResponse")> _
    Function RecordZoneGroup() As LanraLor.com.WebService._2009._07.ZoneInfo

    ''' <summary>
    ''' Is a request-reply Sub keyed only by ZoneGroupID.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteZoneGroup", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteZoneGroupResponse")> _
    Sub DeleteZoneGroup(ByVal ZoneGroupID As Integer)

    ''' <summary>
    ''' Sends a whole ZoneGroupItem alongside ZoneGroupID. DeleteZoneGroupItem, by contrast, names
    ''' the member only by ZoneID.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/UpdateZoneGroupItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/UpdateZoneGroupItemResponse")> _
    Sub UpdateZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As LanraLor.com.WebService._2009._07.ZoneGroupItem)

    ''' <summary>
    ''' The group member is identified by the ZoneGroupID and ZoneID pair, with no ZoneGroupItem
    ''' object sent.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteZoneGroupItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteZoneGroupItemResponse")> _
    Sub DeleteZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal ZoneID As Integer)

    ''' <summary>
    ''' Has the same signature as UpdateZoneGroupItem. Only the operation name and Action tell the
    ''' service whether to add or update.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/AddZoneGroupItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/AddZoneGroupItemResponse")> _
    Sub AddZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As LanraLor.com.WebService._2009._07.ZoneGroupItem)
#End Region

#Region "Source"
    ''' <summary>
    ''' Returns one SourceInfo for a SourceID. GetAllSourcesInfo returns the same type as an array.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetSourceInfo", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetSourceInfoResponse")> _
    Function GetSourceInfo(ByVal SourceID As Integer) As LanraLor.com.WebService._2009._07.SourceInfo

    ''' <summary>
    ''' Has no paging parameters, so every source comes back in one message.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetAllSourcesInfo", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetAllSourcesInfoResponse")> _
    Function GetAllSourcesInfo() As LanraLor.com.WebService._2009._07.SourceInfo()

    ''' <summary>
    ''' Name is a String sent as is. The contract sets no length or content rule.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetSourceName", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetSourceNameResponse")> _
    Sub SetSourceName(ByVal SourceID As Integer, ByVal Name As String)

    ''' <summary>
    ''' Is a Boolean setter. The same pattern is repeated for zones in SetZoneHidden.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetSourceHidden", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetSourceHiddenResponse")> _
    Sub SetSourceHidden(ByVal SourceID As Integer, ByVal Hidden As Boolean)
#End Region

#Region "Now Playing Queue"
    ''' <summary>
    ''' Returns a NowPlayingMediaItem for one ZoneID. The tuner and navigation operations reply with
    ''' the same type.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetCurrentSong", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetCurrentSongResponse")> _
    Function GetCurrentSong(ByVal ZoneID As Integer) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    ''' <summary>
    ''' Takes no argument and returns an array, so a client can read every source's item in one
    ''' round trip instead of calling GetCurrentSong per zone.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetCurrentSongForAllSources", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetCurrentSongForAllSourcesResponse")> _
    Function GetCurrentSongForAllSources() As LanraLor.com.WebService._2009._07.NowPlayingMediaItem()

    ''' <summary>
    ''' Like PreviousSong and SetPositionInSong, it replies with a NowPlayingMediaItem, so the
    ''' caller sees the resulting state without polling.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/NextSong", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/NextSongResponse")> _
    Function NextSong(ByVal ZoneID As Integer) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PreviousSong", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PreviousSongResponse")> _
    Function PreviousSong(ByVal ZoneID As Integer) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    ''' <summary>
    ''' Position is an Int32 and carries no unit or range in the contract.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetPositionInSong", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetPositionInSongResponse")> _
    Function SetPositionInSong(ByVal ZoneID As Integer, ByVal Position As Integer) As LanraLor.com.WebService._2009._07.NowPlayingMediaItem

    ''' <summary>
    ''' PlaySong, PauseSong and StopSong take only ZoneID and return nothing. The reply is still a
    ''' request-reply message, so faults reach the caller.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PlaySong", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PlaySongResponse")> _
    Sub PlaySong(ByVal ZoneID As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PauseSong", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PauseSongResponse")> _
    Sub PauseSong(ByVal ZoneID As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/StopSong", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/StopSongResponse")> _
    Sub StopSong(ByVal ZoneID As Integer)

    ''' <summary>
    ''' ShuffleMode is a Boolean, while the neighbouring RepeatMode is an Integer. The two modes are
    ''' therefore encoded differently on the wire.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetQueueShuffleMode", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetQueueShuffleModeResponse")> _
    Sub SetQueueShuffleMode(ByVal ZoneID As Integer, ByVal ShuffleMode As Boolean)

    ''' <summary>
    ''' RepeatMode is an unconstrained Int32 at the contract level.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetQueueRepeatMode", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetQueueRepeatModeResponse")> _
    Sub SetQueueRepeatMode(ByVal ZoneID As Integer, ByVal RepeatMode As Integer)

    ''' <summary>
    ''' Rating is an unconstrained Int32 and is applied by ZoneID alone, with no item identifier in
    ''' the request.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetRating", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetRatingResponse")> _
    Sub SetRating(ByVal ZoneID As Integer, ByVal Rating As Integer)

    ''' <summary>
    ''' Pages the queue with StartIndex and MaxItems, like GetMediaCollection, and returns one
    ''' NowPlayingQueue object per call.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetCurrentQueue", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetCurrentQueueResponse")> _
    Function GetCurrentQueue(ByVal ZoneID As Integer, ByVal StartIndex As Integer, ByVal MaxItems As Integer) As LanraLor.com.WebService._2009._07.NowPlayingQueue

    ''' <summary>
    ''' The queue entry is addressed by ZoneID and integer ItemIndex, the same addressing that
    ''' PlayQueueItem and MoveQueueItem use.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteQueueItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteQueueItemResponse")> _
    Sub DeleteQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer)

    ''' <summary>
    ''' Takes only ZoneID, with no index or range.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteQueue", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/DeleteQueueResponse")> _
    Sub DeleteQueue(ByVal ZoneID As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PlayQueueItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/PlayQueueItemResponse")> _
    Sub PlayQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer)

    ''' <summary>
    ''' Two indices are sent: AtItemIndex for the item to move and InsertBeforeItemIndex for its
    ''' destination. Both must follow the same indexing that GetCurrentQueue uses.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/MoveQueueItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/MoveQueueItemResponse")> _
    Sub MoveQueueItem(ByVal ZoneID As Integer, ByVal AtItemIndex As Integer, ByVal InsertBeforeItemIndex As Integer)
#End Region

#Region "System"
    ''' <summary>
    ''' Takes no arguments and returns a single SystemInfo object.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetSystemInfo", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetSystemInfoResponse")> _
    Function GetSystemInfo() As LanraLor.com.WebService._2009._07.SystemInfo

    ''' <summary>
    ''' Takes no arguments and returns a single ApplicationInfo object, with a separate operation
    ''' and Action from GetSystemInfo.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetApplicationInfo", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetApplicationInfoResponse")> _
    Function GetApplicationInfo() As LanraLor.com.WebService._2009._07.ApplicationInfo
#End Region

#Region "Zone"
    ''' <summary>
    ''' Returns one ZoneInfo, the same type that RecordZoneGroup returns and that GetAllZonesInfo
    ''' returns as an array.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetZoneInfo", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetZoneInfoResponse")> _
    Function GetZoneInfo(ByVal ZoneID As Integer) As LanraLor.com.WebService._2009._07.ZoneInfo

    ''' <summary>
    ''' Has no paging parameters, so all zones come back in a single reply.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetAllZonesInfo", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetAllZonesInfoResponse")> _
    Function GetAllZonesInfo() As LanraLor.com.WebService._2009._07.ZoneInfo()

    ''' <summary>
    ''' Pairs Power with SleepDelay, and applies to every zone because no ZoneID is passed.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetAllZonesPower", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetAllZonesPowerResponse")> _
    Sub SetAllZonesPower(ByVal Power As Boolean, ByVal SleepDelay As Integer)

    ''' <summary>
    ''' Each SetZone operation below takes ZoneID first and one value after it. Parameter names
    ''' become element names in the message, so renaming them breaks existing clients.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneName", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneNameResponse")> _
    Sub SetZoneName(ByVal ZoneID As Integer, ByVal Name As String)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePower", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePowerResponse")> _
    Sub SetZonePower(ByVal ZoneID As Integer, ByVal Power As Boolean)

    ''' <summary>
    ''' SourceID here matches the key used by GetSourceInfo and SetSourceName.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneSource", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneSourceResponse")> _
    Sub SetZoneSource(ByVal ZoneID As Integer, ByVal SourceID As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneMute", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneMuteResponse")> _
    Sub SetZoneMute(ByVal ZoneID As Integer, ByVal Mute As Boolean)

    ''' <summary>
    ''' Volume, like Balance, Bass, Treble and the other volume settings below, is a plain Int32.
    ''' Range checks are not part of the contract.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneVolume", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneVolumeResponse")> _
    Sub SetZoneVolume(ByVal ZoneID As Integer, ByVal Volume As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneHidden", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneHiddenResponse")> _
    Sub SetZoneHidden(ByVal ZoneID As Integer, ByVal Hidden As Boolean)

    ''' <summary>
    ''' DND is a Boolean flag. The name is used as it stands.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneDND", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneDNDResponse")> _
    Sub SetZoneDND(ByVal ZoneID As Integer, ByVal DND As Boolean)

    ''' <summary>
    ''' SourcesEnabled is a single Integer rather than an array, so all enabled sources are sent in
    ''' one Int32 value.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneSourcesEnabled", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneSourcesEnabledResponse")> _
    Sub SetZoneSourcesEnabled(ByVal ZoneID As Integer, ByVal SourcesEnabled As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneKeypadLock", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneKeypadLockResponse")> _
    Sub SetZoneKeypadLock(ByVal ZoneID As Integer, ByVal KeypadLock As Boolean)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePartyMode", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePartyModeResponse")> _
    Sub SetZonePartyMode(ByVal ZoneID As Integer, ByVal PartyMode As Boolean)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneMasterMode", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneMasterModeResponse")> _
    Sub SetZoneMasterMode(ByVal ZoneID As Integer, ByVal MasterMode As Boolean)

    ''' <summary>
    ''' Balance, Bass and Treble share the same ZoneID-plus-Int32 shape and differ only by operation
    ''' name and Action.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneBalance", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneBalanceResponse")> _
    Sub SetZoneBalance(ByVal ZoneID As Integer, ByVal Balance As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneBass", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneBassResponse")> _
    Sub SetZoneBass(ByVal ZoneID As Integer, ByVal Bass As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneTreble", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneTrebleResponse")> _
    Sub SetZoneTreble(ByVal ZoneID As Integer, ByVal Treble As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneLoudness", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneLoudnessResponse")> _
    Sub SetZoneLoudness(ByVal ZoneID As Integer, ByVal Loudness As Boolean)

    ''' <summary>
    ''' MaxVolume, PowerOnVolume and PageVolume are separate Int32 settings. The contract does not
    ''' relate them to one another or to SetZoneVolume.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneMaxVolume", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneMaxVolumeResponse")> _
    Sub SetZoneMaxVolume(ByVal ZoneID As Integer, ByVal MaxVolume As Integer)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePowerOnVolume", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePowerOnVolumeResponse")> _
    Sub SetZonePowerOnVolume(ByVal ZoneID As Integer, ByVal PowerOnVolume As Integer)

    ''' <summary>
    ''' ResetVolumeOnPower is a Boolean set independently of SetZonePowerOnVolume. Each operation
    ''' changes only its own value.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneResetVolumeOnPower", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneResetVolumeOnPowerResponse")> _
    Sub SetZoneResetVolumeOnPower(ByVal ZoneID As Integer, ByVal ResetVolumeOnPower As Boolean)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneEnableExtMuteOrPage", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneEnableExtMuteOrPageResponse")> _
    Sub SetZoneEnableExtMuteOrPage(ByVal ZoneID As Integer, ByVal Enable As Boolean)

    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePageVolume", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZonePageVolumeResponse")> _
    Sub SetZonePageVolume(ByVal ZoneID As Integer, ByVal PageVolume As Integer)

    ''' <summary>
    ''' EnableSleep and SleepDelay travel together, so a caller turning sleep off still has to
    ''' supply some SleepDelay value.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneSleep", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/SetZoneSleepResponse")> _
    Sub SetZoneSleep(ByVal ZoneID As Integer, ByVal EnableSleep As Boolean, ByVal SleepDelay As Integer)

    ''' <summary>
    ''' Returns the wake-up entries as an array for one ZoneID. DeleteZoneWakeupScheduleItem and
    ''' UpdateWakeupScheduleItem address entries by an ItemIndex.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetZoneWakeupSchedule", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/GetZoneWakeupScheduleResponse")> _
    Function GetZoneWakeupSchedule(ByVal ZoneID As Integer) As LanraLor.com.WebService._2009._07.WakeupScheduleItem()

    ''' <summary>
    ''' Sends only ZoneID and the item, with no index. Where the new entry lands, and so which
    ''' ItemIndex it later has, is decided by the service.
    ''' </summary>
    <OperationContract(Action:="http://LanraLor.com/WebService/2009/07/ISystemSvc/AddZoneWakeupScheduleItem", ReplyAction:="http://LanraLor.com/WebService/2009/07/ISystemSvc/AddZoneWakeupScheduleItemResponse")> _
    Sub AddZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal Item As LanraLor.com.WebService._2009._07.WakeupScheduleItem)
#End Region

End Interface
