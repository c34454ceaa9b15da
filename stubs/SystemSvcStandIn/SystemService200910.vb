' Stand-in for the audio system's web service: a plain replacement of the server that commands
' amplifiers and tuners, which can't be had here. See Program.vb.

''' <summary>
''' The 2009/10 contract, handed on to the one SystemService: each request's records are read
''' into the 2009/07 records and each reply's back, through their shared wire form.
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, UseSynchronizationContext:=False, IncludeExceptionDetailInFaults:=True)>
Public Class SystemService200910
    Implements RenlaLia.ISystemSvc

    Private Const Namespace200907 As String = "http://LanraLor.com/WebService/2009/07"
    Private Const Namespace200910 As String = "http://LanraLor.com/WebService/2009/10"

    Private ReadOnly core As SystemService

    Public Sub New(ByVal core As SystemService)
        Me.core = core
    End Sub

    Private Shared Function ToNew(Of T)(ByVal value As Object) As T
        Return Convert(Of T)(value, Namespace200907, Namespace200910)
    End Function

    Private Shared Function ToOld(Of T)(ByVal value As Object) As T
        Return Convert(Of T)(value, Namespace200910, Namespace200907)
    End Function

    ''' <summary>Writes the record in its wire form, moves it to the other contract's namespace and reads it as T.</summary>
    Private Shared Function Convert(Of T)(ByVal value As Object, ByVal fromNamespace As String, ByVal toNamespace As String) As T
        If value Is Nothing Then Return Nothing
        Dim text As New StringWriter()
        Using writer = Xml.XmlWriter.Create(text)
            Dim serializer As New Runtime.Serialization.DataContractSerializer(value.GetType())
            serializer.WriteObject(writer, value)
        End Using
        Using reader = Xml.XmlReader.Create(New StringReader(text.ToString().Replace(fromNamespace, toNamespace)))
            Return DirectCast(New Runtime.Serialization.DataContractSerializer(GetType(T)).ReadObject(reader), T)
        End Using
    End Function

    ''' <summary>The page in the 2009/10 form, which tells whether more items follow it.</summary>
    Private Shared Function Page(ByVal collection As MediaCollection, ByVal StartIndex As Integer) As RenlaLia.MediaCollection
        Dim result = ToNew(Of RenlaLia.MediaCollection)(collection)
        result.MoreItemsAvailable = Math.Max(StartIndex, 0) + If(collection.MediaCollections, {}).Length + collection.MediaItems.Length < collection.TotalItemsAvailable
        Return result
    End Function

    Public Sub SaveQueueAsPlaylist(ByVal ZoneID As Integer, ByVal Info As RenlaLia.CTPlaylistInfo) Implements RenlaLia.ISystemSvc.SaveQueueAsPlaylist
        core.SaveQueueAsPlaylist(ZoneID, ToOld(Of CTPlaylistInfo)(Info))
    End Sub

    Public Function GetLanraLorPlaylists() As RenlaLia.CTPlaylistInfo() Implements RenlaLia.ISystemSvc.GetLanraLorPlaylists
        Return ToNew(Of RenlaLia.CTPlaylistInfo())(core.GetLanraLorPlaylists())
    End Function

    Public Sub DeleteLanraLorPlaylist(ByVal Info As RenlaLia.CTPlaylistInfo) Implements RenlaLia.ISystemSvc.DeleteLanraLorPlaylist
        core.DeleteLanraLorPlaylist(ToOld(Of CTPlaylistInfo)(Info))
    End Sub

    Public Sub UpdateLanraLorPlaylist(ByVal Info As RenlaLia.CTPlaylistInfo) Implements RenlaLia.ISystemSvc.UpdateLanraLorPlaylist
        core.UpdateLanraLorPlaylist(ToOld(Of CTPlaylistInfo)(Info))
    End Sub

    Public Function GetMusicServicesForZone(ByVal ZoneID As Integer) As RenlaLia.MediaCollection Implements RenlaLia.ISystemSvc.GetMusicServicesForZone
        Return ToNew(Of RenlaLia.MediaCollection)(core.GetMusicServicesForZone(ZoneID))
    End Function

    Public Function GetMediaCollection(ByVal ID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal Filter As String, ByVal FilterType As Integer) As RenlaLia.MediaCollection Implements RenlaLia.ISystemSvc.GetMediaCollection
        Return Page(core.BrowseMediaCollection(ID, StartIndex, MaxItems, Filter, FilterType, Nothing), StartIndex)
    End Function

    Public Function SearchMediaCollection(ByVal ID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchFilter As String, ByVal SearchFilterType As Integer) As RenlaLia.MediaCollection Implements RenlaLia.ISystemSvc.SearchMediaCollection
        Return Page(core.SearchMediaCollectionByAttribute(ID, StartIndex, MaxItems, SearchFilter, SearchFilterType, Nothing), StartIndex)
    End Function

    Public Function PlayMediaCollectionOrItem(ByVal ZoneID As Integer, ByVal ItemID As String, ByVal Filter As String, ByVal FilterType As Integer, ByVal AddToQueue As Integer) As Integer Implements RenlaLia.ISystemSvc.PlayMediaCollectionOrItem
        Return core.PlayMedia(ZoneID, ItemID, Filter, FilterType, AddToQueue)
    End Function

    Public Function TunerBand(ByVal ZoneID As Integer, ByVal Band As Integer) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.TunerBand
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.TunerBand(ZoneID, Band))
    End Function

    Public Function TunerStep(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.TunerStep
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.TunerStep(ZoneID, Band, Up))
    End Function

    Public Function TunerSeek(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.TunerSeek
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.TunerSeek(ZoneID, Band, Up))
    End Function

    Public Function TunerScan(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Start As Boolean) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.TunerScan
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.TunerScan(ZoneID, Band, Start))
    End Function

    Public Function TunerDirect(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Station As String) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.TunerDirect
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.TunerDirect(ZoneID, Band, Station))
    End Function

    Public Function GetArtwork(ByVal ID As String, ByVal MediaType As Integer, ByVal MaxImageWidthHeight As Integer) As RenlaLia.Artwork Implements RenlaLia.ISystemSvc.GetArtwork
        Return ToNew(Of RenlaLia.Artwork)(core.GetArtwork(ID, MediaType, MaxImageWidthHeight))
    End Function

    Public Sub DeleteZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements RenlaLia.ISystemSvc.DeleteZoneWakeupScheduleItem
        core.DeleteZoneWakeupScheduleItem(ZoneID, ItemIndex)
    End Sub

    Public Sub UpdateWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer, ByVal Item As RenlaLia.WakeupScheduleItem) Implements RenlaLia.ISystemSvc.UpdateWakeupScheduleItem
        core.UpdateWakeupScheduleItem(ZoneID, ItemIndex, ToOld(Of WakeupScheduleItem)(Item))
    End Sub

    Public Function GetZoneGroupInfo(ByVal ZoneGroupID As Integer) As RenlaLia.ZoneGroupItem() Implements RenlaLia.ISystemSvc.GetZoneGroupInfo
        Return ToNew(Of RenlaLia.ZoneGroupItem())(core.GetZoneGroupInfo(ZoneGroupID))
    End Function

    Public Function RecordZoneGroup() As RenlaLia.ZoneInfo Implements RenlaLia.ISystemSvc.RecordZoneGroup
        Return ToNew(Of RenlaLia.ZoneInfo)(core.RecordZoneGroup())
    End Function

    Public Sub DeleteZoneGroup(ByVal ZoneGroupID As Integer) Implements RenlaLia.ISystemSvc.DeleteZoneGroup
        core.DeleteZoneGroup(ZoneGroupID)
    End Sub

    Public Sub UpdateZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As RenlaLia.ZoneGroupItem) Implements RenlaLia.ISystemSvc.UpdateZoneGroupItem
        core.UpdateZoneGroupItem(ZoneGroupID, ToOld(Of ZoneGroupItem)(Item))
    End Sub

    Public Sub DeleteZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal ZoneID As Integer) Implements RenlaLia.ISystemSvc.DeleteZoneGroupItem
        core.DeleteZoneGroupItem(ZoneGroupID, ZoneID)
    End Sub

    Public Sub AddZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As RenlaLia.ZoneGroupItem) Implements RenlaLia.ISystemSvc.AddZoneGroupItem
        core.AddZoneGroupItem(ZoneGroupID, ToOld(Of ZoneGroupItem)(Item))
    End Sub

    Public Function GetSourceInfo(ByVal SourceID As Integer) As RenlaLia.SourceInfo Implements RenlaLia.ISystemSvc.GetSourceInfo
        Return ToNew(Of RenlaLia.SourceInfo)(core.GetSourceInfo(SourceID))
    End Function

    Public Function GetAllSourcesInfo() As RenlaLia.SourceInfo() Implements RenlaLia.ISystemSvc.GetAllSourcesInfo
        Return ToNew(Of RenlaLia.SourceInfo())(core.GetAllSourcesInfo())
    End Function

    Public Sub SetSourceName(ByVal SourceID As Integer, ByVal Name As String) Implements RenlaLia.ISystemSvc.SetSourceName
        core.SetSourceName(SourceID, Name)
    End Sub

    Public Sub SetSourceHidden(ByVal SourceID As Integer, ByVal Hidden As Boolean) Implements RenlaLia.ISystemSvc.SetSourceHidden
        core.SetSourceHidden(SourceID, Hidden)
    End Sub

    Public Function GetCurrentSong(ByVal ZoneID As Integer) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.GetCurrentSong
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.GetCurrentSong(ZoneID))
    End Function

    Public Function GetCurrentSongForAllSources() As RenlaLia.NowPlayingMediaItem() Implements RenlaLia.ISystemSvc.GetCurrentSongForAllSources
        Return ToNew(Of RenlaLia.NowPlayingMediaItem())(core.GetCurrentSongForAllSources())
    End Function

    Public Function NextSong(ByVal ZoneID As Integer) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.NextSong
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.NextSong(ZoneID))
    End Function

    Public Function PreviousSong(ByVal ZoneID As Integer) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.PreviousSong
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.PreviousSong(ZoneID))
    End Function

    Public Function SetPositionInSong(ByVal ZoneID As Integer, ByVal Position As Integer) As RenlaLia.NowPlayingMediaItem Implements RenlaLia.ISystemSvc.SetPositionInSong
        Return ToNew(Of RenlaLia.NowPlayingMediaItem)(core.SetPositionInSong(ZoneID, Position))
    End Function

    Public Sub PlaySong(ByVal ZoneID As Integer) Implements RenlaLia.ISystemSvc.PlaySong
        core.PlaySong(ZoneID)
    End Sub

    Public Sub PauseSong(ByVal ZoneID As Integer) Implements RenlaLia.ISystemSvc.PauseSong
        core.PauseSong(ZoneID)
    End Sub

    Public Sub StopSong(ByVal ZoneID As Integer) Implements RenlaLia.ISystemSvc.StopSong
        core.StopSong(ZoneID)
    End Sub

    Public Sub SetQueueShuffleMode(ByVal ZoneID As Integer, ByVal ShuffleMode As Boolean) Implements RenlaLia.ISystemSvc.SetQueueShuffleMode
        core.SetQueueShuffleMode(ZoneID, ShuffleMode)
    End Sub

    Public Sub SetQueueRepeatMode(ByVal ZoneID As Integer, ByVal RepeatMode As Integer) Implements RenlaLia.ISystemSvc.SetQueueRepeatMode
        core.SetQueueRepeatMode(ZoneID, RepeatMode)
    End Sub

    Public Sub SetSongRating(ByVal ZoneID As Integer, ByVal Rating As Integer) Implements RenlaLia.ISystemSvc.SetSongRating
        core.SetRating(ZoneID, Rating)
    End Sub

    Public Function GetCurrentQueue(ByVal ZoneID As Integer, ByVal StartIndex As Integer, ByVal MaxItems As Integer) As RenlaLia.NowPlayingQueue Implements RenlaLia.ISystemSvc.GetCurrentQueue
        Return ToNew(Of RenlaLia.NowPlayingQueue)(core.GetCurrentQueue(ZoneID, StartIndex, MaxItems))
    End Function

    Public Sub DeleteQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements RenlaLia.ISystemSvc.DeleteQueueItem
        core.DeleteQueueItem(ZoneID, ItemIndex)
    End Sub

    Public Sub DeleteQueue(ByVal ZoneID As Integer) Implements RenlaLia.ISystemSvc.DeleteQueue
        core.DeleteQueue(ZoneID)
    End Sub

    Public Sub PlayQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements RenlaLia.ISystemSvc.PlayQueueItem
        core.PlayQueueItem(ZoneID, ItemIndex)
    End Sub

    Public Sub MoveQueueItem(ByVal ZoneID As Integer, ByVal AtItemIndex As Integer, ByVal InsertBeforeItemIndex As Integer) Implements RenlaLia.ISystemSvc.MoveQueueItem
        core.MoveQueueItem(ZoneID, AtItemIndex, InsertBeforeItemIndex)
    End Sub

    Public Function GetSystemInfo() As RenlaLia.SystemInfo Implements RenlaLia.ISystemSvc.GetSystemInfo
        Return ToNew(Of RenlaLia.SystemInfo)(core.GetSystemInfo())
    End Function

    Public Function GetApplicationInfo() As RenlaLia.ApplicationInfo Implements RenlaLia.ISystemSvc.GetApplicationInfo
        Dim info = ToNew(Of RenlaLia.ApplicationInfo)(core.GetApplicationInfo())
        info.WebServicesVersion = "2009/10"
        Return info
    End Function

    Public Function GetZoneInfo(ByVal ZoneID As Integer) As RenlaLia.ZoneInfo Implements RenlaLia.ISystemSvc.GetZoneInfo
        Return ToNew(Of RenlaLia.ZoneInfo)(core.GetZoneInfo(ZoneID))
    End Function

    Public Function GetAllZonesInfo() As RenlaLia.ZoneInfo() Implements RenlaLia.ISystemSvc.GetAllZonesInfo
        Return ToNew(Of RenlaLia.ZoneInfo())(core.GetAllZonesInfo())
    End Function

    Public Sub SetAllZonesPower(ByVal Power As Boolean, ByVal SleepDelay As Integer) Implements RenlaLia.ISystemSvc.SetAllZonesPower
        core.SetAllZonesPower(Power, SleepDelay)
    End Sub

    Public Sub SetZoneName(ByVal ZoneID As Integer, ByVal Name As String) Implements RenlaLia.ISystemSvc.SetZoneName
        core.SetZoneName(ZoneID, Name)
    End Sub

    Public Sub SetZonePower(ByVal ZoneID As Integer, ByVal Power As Boolean) Implements RenlaLia.ISystemSvc.SetZonePower
        core.SetZonePower(ZoneID, Power)
    End Sub

    Public Sub SetZoneSource(ByVal ZoneID As Integer, ByVal SourceID As Integer) Implements RenlaLia.ISystemSvc.SetZoneSource
        core.SetZoneSource(ZoneID, SourceID)
    End Sub

    Public Sub SetZoneMute(ByVal ZoneID As Integer, ByVal Mute As Boolean) Implements RenlaLia.ISystemSvc.SetZoneMute
        core.SetZoneMute(ZoneID, Mute)
    End Sub

    Public Sub SetZoneVolume(ByVal ZoneID As Integer, ByVal Volume As Integer) Implements RenlaLia.ISystemSvc.SetZoneVolume
        core.SetZoneVolume(ZoneID, Volume)
    End Sub

    Public Sub SetZoneHidden(ByVal ZoneID As Integer, ByVal Hidden As Boolean) Implements RenlaLia.ISystemSvc.SetZoneHidden
        core.SetZoneHidden(ZoneID, Hidden)
    End Sub

    Public Sub SetZoneDND(ByVal ZoneID As Integer, ByVal DND As Boolean) Implements RenlaLia.ISystemSvc.SetZoneDND
        core.SetZoneDND(ZoneID, DND)
    End Sub

    Public Sub SetZoneSourcesEnabled(ByVal ZoneID As Integer, ByVal SourcesEnabled As Integer) Implements RenlaLia.ISystemSvc.SetZoneSourcesEnabled
        core.SetZoneSourcesEnabled(ZoneID, SourcesEnabled)
    End Sub

    Public Sub SetZoneKeypadLock(ByVal ZoneID As Integer, ByVal KeypadLock As Boolean) Implements RenlaLia.ISystemSvc.SetZoneKeypadLock
        core.SetZoneKeypadLock(ZoneID, KeypadLock)
    End Sub

    Public Sub SetZonePartyMode(ByVal ZoneID As Integer, ByVal PartyMode As Boolean) Implements RenlaLia.ISystemSvc.SetZonePartyMode
        core.SetZonePartyMode(ZoneID, PartyMode)
    End Sub

    Public Sub SetZoneMasterMode(ByVal ZoneID As Integer, ByVal MasterMode As Boolean) Implements RenlaLia.ISystemSvc.SetZoneMasterMode
        core.SetZoneMasterMode(ZoneID, MasterMode)
    End Sub

    Public Sub SetZoneBalance(ByVal ZoneID As Integer, ByVal Balance As Integer) Implements RenlaLia.ISystemSvc.SetZoneBalance
        core.SetZoneBalance(ZoneID, Balance)
    End Sub

    Public Sub SetZoneBass(ByVal ZoneID As Integer, ByVal Bass As Integer) Implements RenlaLia.ISystemSvc.SetZoneBass
        core.SetZoneBass(ZoneID, Bass)
    End Sub

    Public Sub SetZoneTreble(ByVal ZoneID As Integer, ByVal Treble As Integer) Implements RenlaLia.ISystemSvc.SetZoneTreble
        core.SetZoneTreble(ZoneID, Treble)
    End Sub

    Public Sub SetZoneLoudness(ByVal ZoneID As Integer, ByVal Loudness As Boolean) Implements RenlaLia.ISystemSvc.SetZoneLoudness
        core.SetZoneLoudness(ZoneID, Loudness)
    End Sub

    Public Sub SetZoneMaxVolume(ByVal ZoneID As Integer, ByVal MaxVolume As Integer) Implements RenlaLia.ISystemSvc.SetZoneMaxVolume
        core.SetZoneMaxVolume(ZoneID, MaxVolume)
    End Sub

    Public Sub SetZonePowerOnVolume(ByVal ZoneID As Integer, ByVal PowerOnVolume As Integer) Implements RenlaLia.ISystemSvc.SetZonePowerOnVolume
        core.SetZonePowerOnVolume(ZoneID, PowerOnVolume)
    End Sub

    Public Sub SetZoneResetVolumeOnPower(ByVal ZoneID As Integer, ByVal ResetVolumeOnPower As Boolean) Implements RenlaLia.ISystemSvc.SetZoneResetVolumeOnPower
        core.SetZoneResetVolumeOnPower(ZoneID, ResetVolumeOnPower)
    End Sub

    Public Sub SetZoneEnableExtMuteOrPage(ByVal ZoneID As Integer, ByVal Enable As Boolean) Implements RenlaLia.ISystemSvc.SetZoneEnableExtMuteOrPage
        core.SetZoneEnableExtMuteOrPage(ZoneID, Enable)
    End Sub

    Public Sub SetZonePageVolume(ByVal ZoneID As Integer, ByVal PageVolume As Integer) Implements RenlaLia.ISystemSvc.SetZonePageVolume
        core.SetZonePageVolume(ZoneID, PageVolume)
    End Sub

    Public Sub SetZoneSleep(ByVal ZoneID As Integer, ByVal EnableSleep As Boolean, ByVal SleepDelay As Integer) Implements RenlaLia.ISystemSvc.SetZoneSleep
        core.SetZoneSleep(ZoneID, EnableSleep, SleepDelay)
    End Sub

    Public Function GetZoneWakeupSchedule(ByVal ZoneID As Integer) As RenlaLia.WakeupScheduleItem() Implements RenlaLia.ISystemSvc.GetZoneWakeupSchedule
        Return ToNew(Of RenlaLia.WakeupScheduleItem())(core.GetZoneWakeupSchedule(ZoneID))
    End Function

    Public Sub AddZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal Item As RenlaLia.WakeupScheduleItem) Implements RenlaLia.ISystemSvc.AddZoneWakeupScheduleItem
        core.AddZoneWakeupScheduleItem(ZoneID, ToOld(Of WakeupScheduleItem)(Item))
    End Sub
End Class
