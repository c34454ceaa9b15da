' Exposes the remote ISystemSvc contract as ordinary methods. Each method passes its arguments
' unchanged to MyBase.Channel, the proxy channel that WCF's ClientBase builds for the contract,
' and returns whatever the reply holds. Control always runs from the caller through this class and
' the channel to the service, and nothing here validates, caches or reshapes data. The only state
' is what ClientBase keeps: the endpoint and binding chosen by the constructor, and the channel it
' opens on first use. A caller constructs the client, makes any number of calls, then closes it,
' or aborts it if the channel has faulted, because a faulted ClientBase accepts no further calls.
Option Strict On
Option Explicit On


<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
Partial Public Class SystemSvcClient
    Inherits System.ServiceModel.ClientBase(Of WebServiceSample.RenlaLia.ISystemSvc)
    Implements WebServiceSample.RenlaLia.ISystemSvc
    
    ''' <summary>
    ''' Uses the one client endpoint in the application configuration whose contract is ISystemSvc.
    ''' ClientBase throws InvalidOperationException when there is no such endpoint or when several
    ''' match, so a configuration with more than one endpoint needs one of the named constructors
    ''' below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Chooses a configured endpoint by its name attribute, which is how one of several ISystemSvc
    ''' endpoints is picked; a name that matches no endpoint makes construction throw.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Keeps the binding and behaviors of the named endpoint but replaces its address, so one
    ''' configuration can reach another host. The string is wrapped in an EndpointAddress, so it
    ''' must be an absolute URI or construction throws.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Same as the string overload, but the ready EndpointAddress can also carry identity and
    ''' headers along with the URI.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Needs no configuration entry, because binding and address come from code. If either one does
    ''' not match the service, nothing fails here; the error appears on the first call, when the
    ''' channel is opened.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Info is serialized into the request, so changes made to the object after this call returns
    ''' do not reach the service.
    ''' </summary>
    Public Sub SaveQueueAsPlaylist(ByVal ZoneID As Integer, ByVal Info As WebServiceSample.RenlaLia.CTPlaylistInfo) Implements WebServiceSample.RenlaLia.ISystemSvc.SaveQueueAsPlaylist
        MyBase.Channel.SaveQueueAsPlaylist(ZoneID, Info)
    End Sub
    
    ''' <summary>
    ''' Each call is a separate round trip, and no earlier result is cached in this class, so the
    ''' array returned is whatever the service sent in this reply.
    ''' </summary>
    Public Function GetLanraLorPlaylists() As WebServiceSample.RenlaLia.CTPlaylistInfo() Implements WebServiceSample.RenlaLia.ISystemSvc.GetLanraLorPlaylists
        Return MyBase.Channel.GetLanraLorPlaylists
    End Function
    
    ''' <summary>
    ''' Info goes out whole; this proxy reads none of its fields, so whatever identifies the
    ''' playlist must already be set by the caller.
    ''' </summary>
    Public Sub DeleteLanraLorPlaylist(ByVal Info As WebServiceSample.RenlaLia.CTPlaylistInfo) Implements WebServiceSample.RenlaLia.ISystemSvc.DeleteLanraLorPlaylist
        MyBase.Channel.DeleteLanraLorPlaylist(Info)
    End Sub
    
    ''' <summary>
    ''' Like DeleteLanraLorPlaylist, this sends the whole Info object as given, and only the remote
    ''' operation name differs.
    ''' </summary>
    Public Sub UpdateLanraLorPlaylist(ByVal Info As WebServiceSample.RenlaLia.CTPlaylistInfo) Implements WebServiceSample.RenlaLia.ISystemSvc.UpdateLanraLorPlaylist
        MyBase.Channel.UpdateLanraLorPlaylist(Info)
    End Sub
    
    ''' <summary>
    ''' ZoneID is sent as a bare integer, with no range check on this side.
    ''' </summary>
    Public Function GetMusicServicesForZone(ByVal ZoneID As Integer) As WebServiceSample.RenlaLia.MediaCollection Implements WebServiceSample.RenlaLia.ISystemSvc.GetMusicServicesForZone
        Return MyBase.Channel.GetMusicServicesForZone(ZoneID)
    End Function
    
    ''' <summary>
    ''' StartIndex and MaxItems allow paged reads. For example, to fetch 50 items at a time a caller
    ''' passes MaxItems 50 and advances StartIndex by 50 on each call. Both values, plus Filter and
    ''' FilterType, go out exactly as passed.
    ''' </summary>
    Public Function GetMediaCollection(ByVal ID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal Filter As String, ByVal FilterType As Integer) As WebServiceSample.RenlaLia.MediaCollection Implements WebServiceSample.RenlaLia.ISystemSvc.GetMediaCollection
        Return MyBase.Channel.GetMediaCollection(ID, StartIndex, MaxItems, Filter, FilterType)
    End Function
    
    ''' <summary>
    ''' Takes the same paging pair as GetMediaCollection; the only differences are the remote
    ''' operation and the names of the last two arguments, all forwarded unchanged.
    ''' </summary>
    Public Function SearchMediaCollection(ByVal ID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchFilter As String, ByVal SearchFilterType As Integer) As WebServiceSample.RenlaLia.MediaCollection Implements WebServiceSample.RenlaLia.ISystemSvc.SearchMediaCollection
        Return MyBase.Channel.SearchMediaCollection(ID, StartIndex, MaxItems, SearchFilter, SearchFilterType)
    End Function
    
    ''' <summary>
    ''' AddToQueue is an Integer, not a Boolean, so any number the caller supplies reaches the
    ''' service. The Integer result is returned untouched.
    ''' </summary>
    Public Function PlayMediaCollectionOrItem(ByVal ZoneID As Integer, ByVal ItemID As String, ByVal Filter As String, ByVal FilterType As Integer, ByVal AddToQueue As Integer) As Integer Implements WebServiceSample.RenlaLia.ISystemSvc.PlayMediaCollectionOrItem
        Return MyBase.Channel.PlayMediaCollectionOrItem(ZoneID, ItemID, Filter, FilterType, AddToQueue)
    End Function
    
    ''' <summary>
    ''' Every tuner method takes ZoneID and Band first and returns the NowPlayingMediaItem taken
    ''' from its reply.
    ''' </summary>
    Public Function TunerBand(ByVal ZoneID As Integer, ByVal Band As Integer) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.TunerBand
        Return MyBase.Channel.TunerBand(ZoneID, Band)
    End Function
    
    ''' <summary>
    ''' TunerStep, TunerSeek and TunerScan have the same argument shape, a zone, a band and one
    ''' Boolean, and each forwards that Boolean without change.
    ''' </summary>
    Public Function TunerStep(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.TunerStep
        Return MyBase.Channel.TunerStep(ZoneID, Band, Up)
    End Function
    
    Public Function TunerSeek(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.TunerSeek
        Return MyBase.Channel.TunerSeek(ZoneID, Band, Up)
    End Function
    
    ''' <summary>
    ''' Start is sent as the Boolean given; this class keeps no record of whether a scan is running.
    ''' </summary>
    Public Function TunerScan(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Start As Boolean) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.TunerScan
        Return MyBase.Channel.TunerScan(ZoneID, Band, Start)
    End Function
    
    ''' <summary>
    ''' Station is a string sent verbatim, with no parsing or trimming on this side.
    ''' </summary>
    Public Function TunerDirect(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Station As String) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.TunerDirect
        Return MyBase.Channel.TunerDirect(ZoneID, Band, Station)
    End Function
    
    ''' <summary>
    ''' MaxImageWidthHeight is forwarded as given; the Artwork object comes straight from the reply.
    ''' </summary>
    Public Function GetArtwork(ByVal ID As String, ByVal MediaType As Integer, ByVal MaxImageWidthHeight As Integer) As WebServiceSample.RenlaLia.Artwork Implements WebServiceSample.RenlaLia.ISystemSvc.GetArtwork
        Return MyBase.Channel.GetArtwork(ID, MediaType, MaxImageWidthHeight)
    End Function
    
    ''' <summary>
    ''' ItemIndex is a bare position. Nothing here ties it to a schedule read earlier, so it is
    ''' normally taken from a recent GetZoneWakeupSchedule for the same ZoneID.
    ''' </summary>
    Public Sub DeleteZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.DeleteZoneWakeupScheduleItem
        MyBase.Channel.DeleteZoneWakeupScheduleItem(ZoneID, ItemIndex)
    End Sub
    
    ''' <summary>
    ''' Replaces the entry at ItemIndex with Item. Item is serialized at call time, so later edits
    ''' to it are not sent.
    ''' </summary>
    Public Sub UpdateWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer, ByVal Item As WebServiceSample.RenlaLia.WakeupScheduleItem) Implements WebServiceSample.RenlaLia.ISystemSvc.UpdateWakeupScheduleItem
        MyBase.Channel.UpdateWakeupScheduleItem(ZoneID, ItemIndex, Item)
    End Sub
    
    ''' <summary>
    ''' Returns the array deserialized from the reply for this group number.
    ''' </summary>
    Public Function GetZoneGroupInfo(ByVal ZoneGroupID As Integer) As WebServiceSample.RenlaLia.ZoneGroupItem() Implements WebServiceSample.RenlaLia.ISystemSvc.GetZoneGroupInfo
        Return MyBase.Channel.GetZoneGroupInfo(ZoneGroupID)
    End Function
    
    ''' <summary>
    ''' Takes no arguments, so it sends an empty request and returns the ZoneInfo from the reply.
    ''' </summary>
    Public Function RecordZoneGroup() As WebServiceSample.RenlaLia.ZoneInfo Implements WebServiceSample.RenlaLia.ISystemSvc.RecordZoneGroup
        Return MyBase.Channel.RecordZoneGroup
    End Function
    
    ''' <summary>
    ''' The group number is forwarded alone; this class holds no list of groups to update
    ''' afterwards.
    ''' </summary>
    Public Sub DeleteZoneGroup(ByVal ZoneGroupID As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.DeleteZoneGroup
        MyBase.Channel.DeleteZoneGroup(ZoneGroupID)
    End Sub
    
    ''' <summary>
    ''' UpdateZoneGroupItem, DeleteZoneGroupItem and AddZoneGroupItem all address a group by
    ''' ZoneGroupID; the delete call names the member by ZoneID rather than by an item.
    ''' </summary>
    Public Sub UpdateZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As WebServiceSample.RenlaLia.ZoneGroupItem) Implements WebServiceSample.RenlaLia.ISystemSvc.UpdateZoneGroupItem
        MyBase.Channel.UpdateZoneGroupItem(ZoneGroupID, Item)
    End Sub
    
    Public Sub DeleteZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal ZoneID As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.DeleteZoneGroupItem
        MyBase.Channel.DeleteZoneGroupItem(ZoneGroupID, ZoneID)
    End Sub
    
    Public Sub AddZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As WebServiceSample.RenlaLia.ZoneGroupItem) Implements WebServiceSample.RenlaLia.ISystemSvc.AddZoneGroupItem
        MyBase.Channel.AddZoneGroupItem(ZoneGroupID, Item)
    End Sub
    
    ''' <summary>
    ''' Returns one SourceInfo; GetAllSourcesInfo returns every source the service reports in one
    ''' round trip instead of one call per source.
    ''' </summary>
    Public Function GetSourceInfo(ByVal SourceID As Integer) As WebServiceSample.RenlaLia.SourceInfo Implements WebServiceSample.RenlaLia.ISystemSvc.GetSourceInfo
        Return MyBase.Channel.GetSourceInfo(SourceID)
    End Function
    
    Public Function GetAllSourcesInfo() As WebServiceSample.RenlaLia.SourceInfo() Implements WebServiceSample.RenlaLia.ISystemSvc.GetAllSourcesInfo
        Return MyBase.Channel.GetAllSourcesInfo
    End Function
    
    ''' <summary>
    ''' Name is sent as the caller's string, including an empty one, since no check is made here.
    ''' </summary>
    Public Sub SetSourceName(ByVal SourceID As Integer, ByVal Name As String) Implements WebServiceSample.RenlaLia.ISystemSvc.SetSourceName
        MyBase.Channel.SetSourceName(SourceID, Name)
    End Sub
    
    Public Sub SetSourceHidden(ByVal SourceID As Integer, ByVal Hidden As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetSourceHidden
        MyBase.Channel.SetSourceHidden(SourceID, Hidden)
    End Sub
    
    ''' <summary>
    ''' Takes a single zone. GetCurrentSongForAllSources, just below, takes no argument and returns
    ''' an array in one reply.
    ''' </summary>
    Public Function GetCurrentSong(ByVal ZoneID As Integer) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.GetCurrentSong
        Return MyBase.Channel.GetCurrentSong(ZoneID)
    End Function
    
    Public Function GetCurrentSongForAllSources() As WebServiceSample.RenlaLia.NowPlayingMediaItem() Implements WebServiceSample.RenlaLia.ISystemSvc.GetCurrentSongForAllSources
        Return MyBase.Channel.GetCurrentSongForAllSources
    End Function
    
    ''' <summary>
    ''' NextSong, PreviousSong and SetPositionInSong each return the NowPlayingMediaItem from their
    ''' reply, so the caller gets a result without a second call.
    ''' </summary>
    Public Function NextSong(ByVal ZoneID As Integer) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.NextSong
        Return MyBase.Channel.NextSong(ZoneID)
    End Function
    
    Public Function PreviousSong(ByVal ZoneID As Integer) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.PreviousSong
        Return MyBase.Channel.PreviousSong(ZoneID)
    End Function
    
    ''' <summary>
    ''' Position is forwarded as an integer with no bound applied here.
    ''' </summary>
    Public Function SetPositionInSong(ByVal ZoneID As Integer, ByVal Position As Integer) As WebServiceSample.RenlaLia.NowPlayingMediaItem Implements WebServiceSample.RenlaLia.ISystemSvc.SetPositionInSong
        Return MyBase.Channel.SetPositionInSong(ZoneID, Position)
    End Function
    
    ''' <summary>
    ''' PlaySong, PauseSong and StopSong take only ZoneID and return no value to the caller.
    ''' </summary>
    Public Sub PlaySong(ByVal ZoneID As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.PlaySong
        MyBase.Channel.PlaySong(ZoneID)
    End Sub
    
    Public Sub PauseSong(ByVal ZoneID As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.PauseSong
        MyBase.Channel.PauseSong(ZoneID)
    End Sub
    
    Public Sub StopSong(ByVal ZoneID As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.StopSong
        MyBase.Channel.StopSong(ZoneID)
    End Sub
    
    ''' <summary>
    ''' Shuffle is a Boolean, while repeat mode in SetQueueRepeatMode below is an Integer sent
    ''' unchanged, so the proxy does not limit which repeat values go out.
    ''' </summary>
    Public Sub SetQueueShuffleMode(ByVal ZoneID As Integer, ByVal ShuffleMode As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetQueueShuffleMode
        MyBase.Channel.SetQueueShuffleMode(ZoneID, ShuffleMode)
    End Sub
    
    Public Sub SetQueueRepeatMode(ByVal ZoneID As Integer, ByVal RepeatMode As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetQueueRepeatMode
        MyBase.Channel.SetQueueRepeatMode(ZoneID, RepeatMode)
    End Sub
    
    ''' <summary>
    ''' Rating is forwarded as given, with no range enforced on this side.
    ''' </summary>
    Public Sub SetSongRating(ByVal ZoneID As Integer, ByVal Rating As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetSongRating
        MyBase.Channel.SetSongRating(ZoneID, Rating)
    End Sub
    
    ''' <summary>
    ''' Pages through the queue with StartIndex and MaxItems, just as GetMediaCollection pages
    ''' through media.
    ''' </summary>
    Public Function GetCurrentQueue(ByVal ZoneID As Integer, ByVal StartIndex As Integer, ByVal MaxItems As Integer) As WebServiceSample.RenlaLia.NowPlayingQueue Implements WebServiceSample.RenlaLia.ISystemSvc.GetCurrentQueue
        Return MyBase.Channel.GetCurrentQueue(ZoneID, StartIndex, MaxItems)
    End Function
    
    ''' <summary>
    ''' DeleteQueueItem and PlayQueueItem address entries by position only, so an index taken from
    ''' an older GetCurrentQueue result is sent unchanged even if the queue has since changed.
    ''' </summary>
    Public Sub DeleteQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.DeleteQueueItem
        MyBase.Channel.DeleteQueueItem(ZoneID, ItemIndex)
    End Sub
    
    Public Sub DeleteQueue(ByVal ZoneID As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.DeleteQueue
        MyBase.Channel.DeleteQueue(ZoneID)
    End Sub
    
    Public Sub PlayQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.PlayQueueItem
        MyBase.Channel.PlayQueueItem(ZoneID, ItemIndex)
    End Sub
    
    ''' <summary>
    ''' Both indexes go out as given. For example, moving AtItemIndex 5 with InsertBeforeItemIndex 2
    ''' sends exactly 5 and 2, with no adjustment for the gap the moved item leaves.
    ''' </summary>
    Public Sub MoveQueueItem(ByVal ZoneID As Integer, ByVal AtItemIndex As Integer, ByVal InsertBeforeItemIndex As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.MoveQueueItem
        MyBase.Channel.MoveQueueItem(ZoneID, AtItemIndex, InsertBeforeItemIndex)
    End Sub
    
    ''' <summary>
    ''' GetSystemInfo, GetApplicationInfo, GetZoneInfo and GetAllZonesInfo are read calls that
    ''' return reply objects directly.
    ''' </summary>
    Public Function GetSystemInfo() As WebServiceSample.RenlaLia.SystemInfo Implements WebServiceSample.RenlaLia.ISystemSvc.GetSystemInfo
        Return MyBase.Channel.GetSystemInfo
    End Function
    
    Public Function GetApplicationInfo() As WebServiceSample.RenlaLia.ApplicationInfo Implements WebServiceSample.RenlaLia.ISystemSvc.GetApplicationInfo
        Return MyBase.Channel.GetApplicationInfo
    End Function
    
    Public Function GetZoneInfo(ByVal ZoneID As Integer) As WebServiceSample.RenlaLia.ZoneInfo Implements WebServiceSample.RenlaLia.ISystemSvc.GetZoneInfo
        Return MyBase.Channel.GetZoneInfo(ZoneID)
    End Function
    
    Public Function GetAllZonesInfo() As WebServiceSample.RenlaLia.ZoneInfo() Implements WebServiceSample.RenlaLia.ISystemSvc.GetAllZonesInfo
        Return MyBase.Channel.GetAllZonesInfo
    End Function
    
    ''' <summary>
    ''' A single request covers every zone, with no loop over zones here; SleepDelay is sent
    ''' alongside Power unchanged.
    ''' </summary>
    Public Sub SetAllZonesPower(ByVal Power As Boolean, ByVal SleepDelay As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetAllZonesPower
        MyBase.Channel.SetAllZonesPower(Power, SleepDelay)
    End Sub
    
    ''' <summary>
    ''' Each SetZone method from here on sends ZoneID plus one value and returns no value.
    ''' </summary>
    Public Sub SetZoneName(ByVal ZoneID As Integer, ByVal Name As String) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneName
        MyBase.Channel.SetZoneName(ZoneID, Name)
    End Sub
    
    Public Sub SetZonePower(ByVal ZoneID As Integer, ByVal Power As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZonePower
        MyBase.Channel.SetZonePower(ZoneID, Power)
    End Sub
    
    Public Sub SetZoneSource(ByVal ZoneID As Integer, ByVal SourceID As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneSource
        MyBase.Channel.SetZoneSource(ZoneID, SourceID)
    End Sub
    
    Public Sub SetZoneMute(ByVal ZoneID As Integer, ByVal Mute As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneMute
        MyBase.Channel.SetZoneMute(ZoneID, Mute)
    End Sub
    
    Public Sub SetZoneVolume(ByVal ZoneID As Integer, ByVal Volume As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneVolume
        MyBase.Channel.SetZoneVolume(ZoneID, Volume)
    End Sub
    
    Public Sub SetZoneHidden(ByVal ZoneID As Integer, ByVal Hidden As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneHidden
        MyBase.Channel.SetZoneHidden(ZoneID, Hidden)
    End Sub
    
    Public Sub SetZoneDND(ByVal ZoneID As Integer, ByVal DND As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneDND
        MyBase.Channel.SetZoneDND(ZoneID, DND)
    End Sub
    
    ''' <summary>
    ''' SourcesEnabled is a single Integer forwarded as is; this class does not split it into parts.
    ''' </summary>
    Public Sub SetZoneSourcesEnabled(ByVal ZoneID As Integer, ByVal SourcesEnabled As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneSourcesEnabled
        MyBase.Channel.SetZoneSourcesEnabled(ZoneID, SourcesEnabled)
    End Sub
    
    Public Sub SetZoneKeypadLock(ByVal ZoneID As Integer, ByVal KeypadLock As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneKeypadLock
        MyBase.Channel.SetZoneKeypadLock(ZoneID, KeypadLock)
    End Sub
    
    Public Sub SetZonePartyMode(ByVal ZoneID As Integer, ByVal PartyMode As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZonePartyMode
        MyBase.Channel.SetZonePartyMode(ZoneID, PartyMode)
    End Sub
    
    Public Sub SetZoneMasterMode(ByVal ZoneID As Integer, ByVal MasterMode As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneMasterMode
        MyBase.Channel.SetZoneMasterMode(ZoneID, MasterMode)
    End Sub
    
    ''' <summary>
    ''' Balance, Bass and Treble are integers passed through with no clamping on this side.
    ''' </summary>
    Public Sub SetZoneBalance(ByVal ZoneID As Integer, ByVal Balance As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneBalance
        MyBase.Channel.SetZoneBalance(ZoneID, Balance)
    End Sub
    
    Public Sub SetZoneBass(ByVal ZoneID As Integer, ByVal Bass As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneBass
        MyBase.Channel.SetZoneBass(ZoneID, Bass)
    End Sub
    
    Public Sub SetZoneTreble(ByVal ZoneID As Integer, ByVal Treble As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneTreble
        MyBase.Channel.SetZoneTreble(ZoneID, Treble)
    End Sub
    
    Public Sub SetZoneLoudness(ByVal ZoneID As Integer, ByVal Loudness As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneLoudness
        MyBase.Channel.SetZoneLoudness(ZoneID, Loudness)
    End Sub
    
    ''' <summary>
    ''' MaxVolume, PowerOnVolume and PageVolume are separate settings, each sent by its own call.
    ''' </summary>
    Public Sub SetZoneMaxVolume(ByVal ZoneID As Integer, ByVal MaxVolume As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneMaxVolume
        MyBase.Channel.SetZoneMaxVolume(ZoneID, MaxVolume)
    End Sub
    
    Public Sub SetZonePowerOnVolume(ByVal ZoneID As Integer, ByVal PowerOnVolume As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZonePowerOnVolume
        MyBase.Channel.SetZonePowerOnVolume(ZoneID, PowerOnVolume)
    End Sub
    
    Public Sub SetZoneResetVolumeOnPower(ByVal ZoneID As Integer, ByVal ResetVolumeOnPower As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneResetVolumeOnPower
        MyBase.Channel.SetZoneResetVolumeOnPower(ZoneID, ResetVolumeOnPower)
    End Sub
    
    Public Sub SetZoneEnableExtMuteOrPage(ByVal ZoneID As Integer, ByVal Enable As Boolean) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneEnableExtMuteOrPage
        MyBase.Channel.SetZoneEnableExtMuteOrPage(ZoneID, Enable)
    End Sub
    
    Public Sub SetZonePageVolume(ByVal ZoneID As Integer, ByVal PageVolume As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZonePageVolume
        MyBase.Channel.SetZonePageVolume(ZoneID, PageVolume)
    End Sub
    
    ''' <summary>
    ''' EnableSleep and SleepDelay travel together in one request, so both are always sent even when
    ''' EnableSleep is False.
    ''' </summary>
    Public Sub SetZoneSleep(ByVal ZoneID As Integer, ByVal EnableSleep As Boolean, ByVal SleepDelay As Integer) Implements WebServiceSample.RenlaLia.ISystemSvc.SetZoneSleep
        MyBase.Channel.SetZoneSleep(ZoneID, EnableSleep, SleepDelay)
    End Sub
    
    ''' <summary>
    ''' Returns the schedule array from the reply; its positions are what
    ''' DeleteZoneWakeupScheduleItem and UpdateWakeupScheduleItem take as ItemIndex.
    ''' </summary>
    Public Function GetZoneWakeupSchedule(ByVal ZoneID As Integer) As WebServiceSample.RenlaLia.WakeupScheduleItem() Implements WebServiceSample.RenlaLia.ISystemSvc.GetZoneWakeupSchedule
        Return MyBase.Channel.GetZoneWakeupSchedule(ZoneID)
    End Function
    
    ''' <summary>
    ''' Item is serialized when the call is made; the index it ends up at is not returned, so a
    ''' fresh GetZoneWakeupSchedule is needed to find it.
    ''' </summary>
    Public Sub AddZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal Item As WebServiceSample.RenlaLia.WakeupScheduleItem) Implements WebServiceSample.RenlaLia.ISystemSvc.AddZoneWakeupScheduleItem
        MyBase.Channel.AddZoneWakeupScheduleItem(ZoneID, Item)
    End Sub
End Class
