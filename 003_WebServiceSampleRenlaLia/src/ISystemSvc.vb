
''' <summary>
''' Declares the WCF service contract through which a client proxy calls the remote system service;
''' it holds no logic, only operation signatures whose attributes fix the SOAP wire format. Each
''' operation's Action is the contract namespace, the interface name and the operation name joined
''' by slashes, and its ReplyAction is that same string with Response appended, so client and
''' service must agree on these exact strings or dispatch fails. ConfigurationName is the key that
''' endpoint entries in the application configuration use to bind to this contract. No operation
''' sets IsOneWay, so every call, the Subs included, is request-reply and waits until the service
''' answers or faults.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(Namespace:="http://LanraLor.com/WebService/2009/10", ConfigurationName:="RenlaLia.ISystemSvc")>  _
Public Interface ISystemSvc
    
    ''' <summary>
    ''' Although it returns nothing, the client still waits for the Response message, so a fault
    ''' raised by the service surfaces here as an exception. Parameter names such as ZoneID and Info
    ''' become element names in the request body, so renaming a parameter in this file changes the
    ''' message the service receives.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SaveQueueAsPlaylist", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SaveQueueAsPlaylistResponse")>  _
    Sub SaveQueueAsPlaylist(ByVal ZoneID As Integer, ByVal Info As CTPlaylistInfo)
    
    ''' <summary>
    ''' Takes no arguments and returns an array that the serializer rebuilds on the client from the
    ''' reply, so editing its elements locally has no effect on the service until an element is
    ''' passed to another operation.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetLanraLorPlaylists", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetLanraLorPlaylistsResponse")>  _
    Function GetLanraLorPlaylists() As CTPlaylistInfo()
    
    ''' <summary>
    ''' Takes the whole playlist info object rather than an identifier, so every serialized member
    ''' of it travels in the request, and the service side picks out whatever it needs to locate the
    ''' playlist.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteLanraLorPlaylist", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteLanraLorPlaylistResponse")>  _
    Sub DeleteLanraLorPlaylist(ByVal Info As CTPlaylistInfo)
    
    ''' <summary>
    ''' Has the same single-object parameter as the delete operation above; only the Action string
    ''' tells the service which of the two was meant.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/UpdateLanraLorPlaylist", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/UpdateLanraLorPlaylistResponse")>  _
    Sub UpdateLanraLorPlaylist(ByVal Info As CTPlaylistInfo)
    
    ''' <summary>
    ''' Returns the same MediaCollection type as the browse and search operations that follow, so a
    ''' single client-side routine can handle all three replies.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetMusicServicesForZone", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetMusicServicesForZoneResponse")>  _
    Function GetMusicServicesForZone(ByVal ZoneID As Integer) As MediaCollection
    
    ''' <summary>
    ''' The contract puts no range on StartIndex, MaxItems or FilterType; the integers pass through
    ''' as given, and any validation or clamping happens in the service.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetMediaCollection", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetMediaCollectionResponse")>  _
    Function GetMediaCollection(ByVal ID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal Filter As String, ByVal FilterType As Integer) As MediaCollection
    
    ''' <summary>
    ''' Has the same parameter layout as GetMediaCollection, but its filter parameters are named
    ''' SearchFilter and SearchFilterType, so the element names in its request differ from the
    ''' browse request even when the values are identical.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SearchMediaCollection", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SearchMediaCollectionResponse")>  _
    Function SearchMediaCollection(ByVal ID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchFilter As String, ByVal SearchFilterType As Integer) As MediaCollection
    
    ''' <summary>
    ''' AddToQueue is an Integer rather than a Boolean, so values other than 0 and 1 pass through
    ''' the contract unchanged, and the Integer result is the only direct feedback the caller gets
    ''' from this command.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PlayMediaCollectionOrItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PlayMediaCollectionOrItemResponse")>  _
    Function PlayMediaCollectionOrItem(ByVal ZoneID As Integer, ByVal ItemID As String, ByVal Filter As String, ByVal FilterType As Integer, ByVal AddToQueue As Integer) As Integer
    
    ''' <summary>
    ''' This operation and the four tuner operations after it take ZoneID and Band first and return
    ''' a NowPlayingMediaItem, so the caller gets the resulting state in the same reply instead of
    ''' calling GetCurrentSong separately.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerBand", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerBandResponse")>  _
    Function TunerBand(ByVal ZoneID As Integer, ByVal Band As Integer) As NowPlayingMediaItem
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerStep", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerStepResponse")>  _
    Function TunerStep(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As NowPlayingMediaItem
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerSeek", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerSeekResponse")>  _
    Function TunerSeek(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As NowPlayingMediaItem
    
    ''' <summary>
    ''' Start is the only Boolean that distinguishes beginning from ending a scan; both cases share
    ''' this one Action.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerScan", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerScanResponse")>  _
    Function TunerScan(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Start As Boolean) As NowPlayingMediaItem
    
    ''' <summary>
    ''' Station travels as a String, so its format is interpreted entirely by the service, not by
    ''' the contract.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerDirect", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/TunerDirectResponse")>  _
    Function TunerDirect(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Station As String) As NowPlayingMediaItem
    
    ''' <summary>
    ''' An image in the reply can make the message large; the client binding's maximum received
    ''' message size must be big enough for the reply, or WCF rejects it before it reaches the
    ''' caller.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetArtwork", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetArtworkResponse")>  _
    Function GetArtwork(ByVal ID As String, ByVal MediaType As Integer, ByVal MaxImageWidthHeight As Integer) As Artwork
    
    ''' <summary>
    ''' Schedule items are addressed by an integer index alongside the zone; the contract carries no
    ''' item identifier, so that index is the only handle the caller has on an entry read from
    ''' GetZoneWakeupSchedule.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteZoneWakeupScheduleItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteZoneWakeupScheduleItemResponse")>  _
    Sub DeleteZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer)
    
    ''' <summary>
    ''' Replaces the entry at ItemIndex with the supplied item; the index and the item are separate
    ''' parameters, so the item's own contents don't select which entry is changed.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/UpdateWakeupScheduleItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/UpdateWakeupScheduleItemResponse")>  _
    Sub UpdateWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer, ByVal Item As WakeupScheduleItem)
    
    ''' <summary>
    ''' Returns the members of one group as an array of ZoneGroupItem, the same type that the add
    ''' and update operations below accept.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetZoneGroupInfo", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetZoneGroupInfoResponse")>  _
    Function GetZoneGroupInfo(ByVal ZoneGroupID As Integer) As ZoneGroupItem()
    
    ''' <summary>
    ''' Takes no arguments and returns a ZoneInfo rather than a group type, so the caller receives
    ''' the result in the same shape used by GetZoneInfo.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/RecordZoneGroup", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/RecordZoneGroupResponse")>  _
    Function RecordZoneGroup() As ZoneInfo
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteZoneGroup", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteZoneGroupResponse")>  _
    Sub DeleteZoneGroup(ByVal ZoneGroupID As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/UpdateZoneGroupItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/UpdateZoneGroupItemResponse")>  _
    Sub UpdateZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As ZoneGroupItem)
    
    ''' <summary>
    ''' Unlike the add and update operations, which take a whole ZoneGroupItem, removal identifies
    ''' the member by its ZoneID alone.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteZoneGroupItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteZoneGroupItemResponse")>  _
    Sub DeleteZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal ZoneID As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/AddZoneGroupItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/AddZoneGroupItemResponse")>  _
    Sub AddZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As ZoneGroupItem)
    
    ''' <summary>
    ''' Takes a single SourceID; GetAllSourcesInfo below returns the same type for every source in
    ''' one round trip.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetSourceInfo", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetSourceInfoResponse")>  _
    Function GetSourceInfo(ByVal SourceID As Integer) As SourceInfo
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetAllSourcesInfo", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetAllSourcesInfoResponse")>  _
    Function GetAllSourcesInfo() As SourceInfo()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetSourceName", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetSourceNameResponse")>  _
    Sub SetSourceName(ByVal SourceID As Integer, ByVal Name As String)
    
    ''' <summary>
    ''' Only a flag is sent; to see the updated source afterwards the caller reads it back with
    ''' GetSourceInfo.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetSourceHidden", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetSourceHiddenResponse")>  _
    Sub SetSourceHidden(ByVal SourceID As Integer, ByVal Hidden As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetCurrentSong", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetCurrentSongResponse")>  _
    Function GetCurrentSong(ByVal ZoneID As Integer) As NowPlayingMediaItem
    
    ''' <summary>
    ''' Needs no zone and returns one NowPlayingMediaItem per array element, so a caller can refresh
    ''' several displays with one request instead of one GetCurrentSong call each.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetCurrentSongForAllSources", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetCurrentSongForAllSourcesResponse")>  _
    Function GetCurrentSongForAllSources() As NowPlayingMediaItem()
    
    ''' <summary>
    ''' NextSong, PreviousSong and SetPositionInSong return the resulting NowPlayingMediaItem, while
    ''' PlaySong, PauseSong and StopSong below return nothing and need a GetCurrentSong call to
    ''' observe their effect.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/NextSong", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/NextSongResponse")>  _
    Function NextSong(ByVal ZoneID As Integer) As NowPlayingMediaItem
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PreviousSong", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PreviousSongResponse")>  _
    Function PreviousSong(ByVal ZoneID As Integer) As NowPlayingMediaItem
    
    ''' <summary>
    ''' Position is a plain Integer with no unit or range fixed by the contract; the service decides
    ''' how it is read.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetPositionInSong", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetPositionInSongResponse")>  _
    Function SetPositionInSong(ByVal ZoneID As Integer, ByVal Position As Integer) As NowPlayingMediaItem
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PlaySong", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PlaySongResponse")>  _
    Sub PlaySong(ByVal ZoneID As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PauseSong", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PauseSongResponse")>  _
    Sub PauseSong(ByVal ZoneID As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/StopSong", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/StopSongResponse")>  _
    Sub StopSong(ByVal ZoneID As Integer)
    
    ''' <summary>
    ''' Shuffle is a Boolean while repeat, in the next operation, is an Integer, so repeat can carry
    ''' more than two states through the contract.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetQueueShuffleMode", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetQueueShuffleModeResponse")>  _
    Sub SetQueueShuffleMode(ByVal ZoneID As Integer, ByVal ShuffleMode As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetQueueRepeatMode", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetQueueRepeatModeResponse")>  _
    Sub SetQueueRepeatMode(ByVal ZoneID As Integer, ByVal RepeatMode As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetSongRating", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetSongRatingResponse")>  _
    Sub SetSongRating(ByVal ZoneID As Integer, ByVal Rating As Integer)
    
    ''' <summary>
    ''' Returns a NowPlayingQueue for the zone, bounded by StartIndex and MaxItems in the same way
    ''' as the media browse calls.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetCurrentQueue", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetCurrentQueueResponse")>  _
    Function GetCurrentQueue(ByVal ZoneID As Integer, ByVal StartIndex As Integer, ByVal MaxItems As Integer) As NowPlayingQueue
    
    ''' <summary>
    ''' Queue entries, like schedule entries, are addressed by integer position; DeleteQueueItem,
    ''' PlayQueueItem and MoveQueueItem all take the index the caller holds from GetCurrentQueue.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteQueueItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteQueueItemResponse")>  _
    Sub DeleteQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer)
    
    ''' <summary>
    ''' Takes only the zone, so the whole queue is affected rather than a single entry.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteQueue", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/DeleteQueueResponse")>  _
    Sub DeleteQueue(ByVal ZoneID As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PlayQueueItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/PlayQueueItemResponse")>  _
    Sub PlayQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer)
    
    ''' <summary>
    ''' Takes two indexes: the entry to move and the entry it should end up in front of.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/MoveQueueItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/MoveQueueItemResponse")>  _
    Sub MoveQueueItem(ByVal ZoneID As Integer, ByVal AtItemIndex As Integer, ByVal InsertBeforeItemIndex As Integer)
    
    ''' <summary>
    ''' GetSystemInfo and GetApplicationInfo take no arguments and return single objects describing
    ''' the service side.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetSystemInfo", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetSystemInfoResponse")>  _
    Function GetSystemInfo() As SystemInfo
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetApplicationInfo", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetApplicationInfoResponse")>  _
    Function GetApplicationInfo() As ApplicationInfo
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetZoneInfo", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetZoneInfoResponse")>  _
    Function GetZoneInfo(ByVal ZoneID As Integer) As ZoneInfo
    
    ''' <summary>
    ''' Returns every zone in one reply; GetZoneInfo below fetches one zone when only a single
    ''' ZoneID is needed.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetAllZonesInfo", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetAllZonesInfoResponse")>  _
    Function GetAllZonesInfo() As ZoneInfo()
    
    ''' <summary>
    ''' The only power operation without a ZoneID; SleepDelay is passed along with Power to this one
    ''' call rather than set through SetZoneSleep per zone.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetAllZonesPower", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetAllZonesPowerResponse")>  _
    Sub SetAllZonesPower(ByVal Power As Boolean, ByVal SleepDelay As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneName", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneNameResponse")>  _
    Sub SetZoneName(ByVal ZoneID As Integer, ByVal Name As String)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePower", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePowerResponse")>  _
    Sub SetZonePower(ByVal ZoneID As Integer, ByVal Power As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneSource", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneSourceResponse")>  _
    Sub SetZoneSource(ByVal ZoneID As Integer, ByVal SourceID As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneMute", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneMuteResponse")>  _
    Sub SetZoneMute(ByVal ZoneID As Integer, ByVal Mute As Boolean)
    
    ''' <summary>
    ''' This operation and the zone setters after it send one value per call and return nothing; the
    ''' contract fixes no ranges for Volume, Balance, Bass, Treble or the other Integer levels, so
    ''' out-of-range values reach the service as sent.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneVolume", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneVolumeResponse")>  _
    Sub SetZoneVolume(ByVal ZoneID As Integer, ByVal Volume As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneHidden", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneHiddenResponse")>  _
    Sub SetZoneHidden(ByVal ZoneID As Integer, ByVal Hidden As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneDND", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneDNDResponse")>  _
    Sub SetZoneDND(ByVal ZoneID As Integer, ByVal DND As Boolean)
    
    ''' <summary>
    ''' SourcesEnabled is sent as a single Integer for the whole zone rather than as a list of
    ''' source IDs.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneSourcesEnabled", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneSourcesEnabledResponse")>  _
    Sub SetZoneSourcesEnabled(ByVal ZoneID As Integer, ByVal SourcesEnabled As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneKeypadLock", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneKeypadLockResponse")>  _
    Sub SetZoneKeypadLock(ByVal ZoneID As Integer, ByVal KeypadLock As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePartyMode", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePartyModeResponse")>  _
    Sub SetZonePartyMode(ByVal ZoneID As Integer, ByVal PartyMode As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneMasterMode", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneMasterModeResponse")>  _
    Sub SetZoneMasterMode(ByVal ZoneID As Integer, ByVal MasterMode As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneBalance", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneBalanceResponse")>  _
    Sub SetZoneBalance(ByVal ZoneID As Integer, ByVal Balance As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneBass", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneBassResponse")>  _
    Sub SetZoneBass(ByVal ZoneID As Integer, ByVal Bass As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneTreble", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneTrebleResponse")>  _
    Sub SetZoneTreble(ByVal ZoneID As Integer, ByVal Treble As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneLoudness", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneLoudnessResponse")>  _
    Sub SetZoneLoudness(ByVal ZoneID As Integer, ByVal Loudness As Boolean)
    
    ''' <summary>
    ''' MaxVolume, PowerOnVolume and PageVolume are each set in their own operation, so changing
    ''' several of them takes several round trips.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneMaxVolume", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneMaxVolumeResponse")>  _
    Sub SetZoneMaxVolume(ByVal ZoneID As Integer, ByVal MaxVolume As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePowerOnVolume", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePowerOnVolumeResponse")>  _
    Sub SetZonePowerOnVolume(ByVal ZoneID As Integer, ByVal PowerOnVolume As Integer)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneResetVolumeOnPower", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneResetVolumeOnPowerResponse")>  _
    Sub SetZoneResetVolumeOnPower(ByVal ZoneID As Integer, ByVal ResetVolumeOnPower As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneEnableExtMuteOrPage", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneEnableExtMuteOrPageResponse")>  _
    Sub SetZoneEnableExtMuteOrPage(ByVal ZoneID As Integer, ByVal Enable As Boolean)
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePageVolume", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZonePageVolumeResponse")>  _
    Sub SetZonePageVolume(ByVal ZoneID As Integer, ByVal PageVolume As Integer)
    
    ''' <summary>
    ''' Carries both the enable flag and the delay, so turning sleep off still requires a SleepDelay
    ''' value in the request.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneSleep", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/SetZoneSleepResponse")>  _
    Sub SetZoneSleep(ByVal ZoneID As Integer, ByVal EnableSleep As Boolean, ByVal SleepDelay As Integer)
    
    ''' <summary>
    ''' Returns the zone's schedule as an array whose positions are the ItemIndex values the delete
    ''' and update operations expect.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetZoneWakeupSchedule", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/GetZoneWakeupScheduleResponse")>  _
    Function GetZoneWakeupSchedule(ByVal ZoneID As Integer) As WakeupScheduleItem()
    
    ''' <summary>
    ''' Sends no index: the service decides where the new entry goes, so the caller learns its
    ''' position by reading the schedule again with GetZoneWakeupSchedule.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://LanraLor.com/WebService/2009/10/ISystemSvc/AddZoneWakeupScheduleItem", ReplyAction:="http://LanraLor.com/WebService/2009/10/ISystemSvc/AddZoneWakeupScheduleItemResponse")>  _
    Sub AddZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal Item As WakeupScheduleItem)
End Interface
