' Stand-in for the audio system's web service: a plain replacement of the server that commands
' amplifiers and tuners, which can't be had here. See Program.vb.

''' <summary>
''' The stand-in's one implementation of the service: it answers the 2009/07 contract, and
''' SystemService200910 hands the 2009/10 contract on to it. The whole system lives in memory,
''' loaded by Load from the data file; what one call sets, the next call reads. An unknown zone,
''' source, group, collection, item, playlist, band or index is answered with a FaultException
''' that names it (Mono's dispatcher passes a fault's reason on only with exception details).
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, UseSynchronizationContext:=False, IncludeExceptionDetailInFaults:=True)>
Public Class SystemService
    Implements ISystemSvc

    ''' <summary>Zone IDs from this one on are zone groups.</summary>
    Public Const FirstZoneGroupID As Integer = 1000

    ''' <summary>The queue and play state of one source; every zone on the source shares it.</summary>
    Private Class SourceState
        Public Queue As New List(Of MediaItem)
        Public Index As Integer
        Public Status As PlayStatus
        Public Position As Integer
        Public Shuffle As Boolean
        Public Repeat As Integer
    End Class

    Private Class BandRange
        Public Minimum, Maximum, [Step] As Decimal
        Public Stations As Decimal()
    End Class

    Private Class TunerState
        Public Band As Integer
        Public Frequency As Decimal
    End Class

    Private Class Playlist
        Public Info As CTPlaylistInfo
        Public Items As MediaItem()
    End Class

    Private dataFile As String
    Private initComplete As Boolean
    Private initPhase As String = "Waiting for system data"
    Private initProgress As Integer
    Private volumeSettings, eqSettings As SettingsRange
    Private ReadOnly zones As New List(Of ZoneInfo)
    Private ReadOnly sources As New List(Of SourceInfo)
    Private ReadOnly states As New List(Of SourceState)
    Private ReadOnly collections As New Dictionary(Of String, MediaCollection)
    Private ReadOnly items As New Dictionary(Of String, MediaItem)
    Private library As MediaCollection
    Private ReadOnly bands As New Dictionary(Of Integer, BandRange)
    Private ReadOnly tuners As New Dictionary(Of Integer, TunerState)
    Private ReadOnly playlists As New List(Of Playlist)
    Private lastPlaylistID As Integer

    ''' <summary>
    ''' The audio system's own licence state. It starts refused; no start, argument, setting or
    ''' data file sets it, only a call in the same process.
    ''' </summary>
    Public Property LicenseValid As Boolean

#Region "Start-up"
    ''' <summary>Loads the whole system from the data file, then reports start-up complete.</summary>
    Public Sub Load(ByVal dataFile As String)
        initPhase = "Loading system data"
        initProgress = 50
        Me.dataFile = dataFile
        Dim data = XElement.Load(dataFile)
        volumeSettings = Fill(New SettingsRange, data.Element("volume"))
        eqSettings = Fill(New SettingsRange, data.Element("eq"))
        For Each element In data.Elements("source")
            sources.Add(Fill(New SourceInfo With {.SourceID = sources.Count}, element))
            states.Add(New SourceState)
        Next
        For Each element In data.Elements("zone")
            Dim zone = Fill(New ZoneInfo With {.WakeupEventSchedule = {}}, element)
            zone.ZoneGroupInfo = element.Elements("member").Select(Function(m) Fill(New ZoneGroupItem, m)).ToArray()
            zones.Add(zone)
        Next
        For Each element In data.Elements("band")
            bands([Enum].Parse(GetType(TunerBands), element.@Name)) = New BandRange With {
                .Minimum = Number(element.@Minimum), .Maximum = Number(element.@Maximum), .Step = Number(element.@Step),
                .Stations = element.Elements("station").Select(Function(s) Number(s.Value)).OrderBy(Function(s) s).ToArray()}
        Next
        LoadLibrary()
        initPhase = "Ready"
        initProgress = 100
        initComplete = True
    End Sub

    ''' <summary>Sets each member of the record that the element names by an attribute.</summary>
    Private Shared Function Fill(Of T)(ByVal record As T, ByVal element As XElement) As T
        For Each attribute In element.Attributes()
            CallByName(record, attribute.Name.LocalName, CallType.Let, attribute.Value)
        Next
        Return record
    End Function

    Private Shared Function Number(ByVal text As String) As Decimal
        Return Decimal.Parse(text, CultureInfo.InvariantCulture)
    End Function

    Private Sub LoadLibrary()
        collections.Clear()
        items.Clear()
        library = ReadCollection(XElement.Load(dataFile).Element("library"))
    End Sub

    Private Function ReadCollection(ByVal element As XElement) As MediaCollection
        Dim collection = Header(New MediaCollection With {.ID = element.@ID, .Name = element.@Name, .Attributes = ReadAttributes(element)})
        collection.MediaCollections = element.Elements("collection").Select(AddressOf ReadCollection).ToArray()
        collection.MediaItems = element.Elements("item").Select(AddressOf ReadItem).ToArray()
        collection.TotalItemsAvailable = collection.MediaCollections.Length + collection.MediaItems.Length
        collections(collection.ID) = collection
        Return collection
    End Function

    Private Function ReadItem(ByVal element As XElement) As MediaItem
        Dim item As New MediaItem With {.MediaID = element.@ID, .Name = element.@Name, .ArtworkID = element.@ID, .Type = MediaTypes.Song, .Attributes = ReadAttributes(element)}
        items(item.MediaID) = item
        Return item
    End Function

    ''' <summary>Every attribute of the element but ID and Name, such as Artist, Album and Genre.</summary>
    Private Shared Function ReadAttributes(ByVal element As XElement) As KeyValueElem()
        Return element.Attributes().Where(Function(a) a.Name <> "ID" AndAlso a.Name <> "Name").Select(Function(a) New KeyValueElem With {.Key = a.Name.LocalName, .Value = a.Value}).ToArray()
    End Function
#End Region

#Region "Lookups"
    Private Function FindZone(ByVal ZoneID As Integer) As ZoneInfo
        Dim zone = zones.Find(Function(z) z.ZoneID = ZoneID)
        If zone Is Nothing Then Throw New FaultException("Unknown zone " & ZoneID)
        Return zone
    End Function

    Private Function FindGroup(ByVal ZoneGroupID As Integer) As ZoneInfo
        Dim group = zones.Find(Function(z) z.ZoneID = ZoneGroupID AndAlso z.ZoneID >= FirstZoneGroupID)
        If group Is Nothing Then Throw New FaultException("Unknown zone group " & ZoneGroupID)
        Return group
    End Function

    Private Function FindSource(ByVal SourceID As Integer) As SourceInfo
        If SourceID < 0 OrElse SourceID >= sources.Count Then Throw New FaultException("Unknown source " & SourceID)
        Return sources(SourceID)
    End Function

    ''' <summary>The queue and play state of the zone's source.</summary>
    Private Function StateOf(ByVal ZoneID As Integer) As SourceState
        Return states(FindSource(FindZone(ZoneID).SourceID).SourceID)
    End Function

    Private Function FindCollection(ByVal CollectionID As String) As MediaCollection
        If CollectionID Is Nothing OrElse Not collections.ContainsKey(CollectionID) Then Throw New FaultException("Unknown collection " & CollectionID)
        Return collections(CollectionID)
    End Function

    Private Function FindPlaylist(ByVal PlaylistID As String) As Playlist
        Dim found = playlists.Find(Function(p) p.Info.PlaylistID = PlaylistID)
        If found Is Nothing Then Throw New FaultException("Unknown playlist " & PlaylistID)
        Return found
    End Function

    ''' <summary>A copy of the record array with the edit applied.</summary>
    Private Shared Function Edited(Of T)(ByVal records As T(), ByVal edit As Action(Of List(Of T))) As T()
        Dim list = records.ToList()
        edit(list)
        Return list.ToArray()
    End Function

    ''' <summary>Returns the index when it is one of count positions, else faults naming it.</summary>
    Private Shared Function CheckIndex(ByVal index As Integer, ByVal count As Integer, ByVal what As String) As Integer
        If index < 0 OrElse index >= count Then Throw New FaultException("Unknown " & what & " index " & index)
        Return index
    End Function
#End Region

#Region "System"
    Public Function GetSystemInfo() As SystemInfo Implements ISystemSvc.GetSystemInfo
        Return New SystemInfo With {.VolumeSettings = volumeSettings, .EQSettings = eqSettings, .NumberOfSources = sources.Count,
            .NumberOfZones = zones.Where(Function(z) z.ZoneID < FirstZoneGroupID).Count(), .NumberOfZoneGroups = zones.Where(Function(z) z.ZoneID >= FirstZoneGroupID).Count()}
    End Function

    Public Function GetApplicationInfo() As ApplicationInfo Implements ISystemSvc.GetApplicationInfo
        Return New ApplicationInfo With {.InitComplete = initComplete, .InitPhase = initPhase, .InitProgress = initProgress, .LicenseValid = LicenseValid,
            .LanraLorVersion = GetType(SystemService).Assembly.GetName().Version.ToString(), .WebServicesVersion = "2009/07"}
    End Function
#End Region

#Region "Zone"
    Public Function GetZoneInfo(ByVal ZoneID As Integer) As ZoneInfo Implements ISystemSvc.GetZoneInfo
        Return FindZone(ZoneID)
    End Function

    Public Function GetAllZonesInfo() As ZoneInfo() Implements ISystemSvc.GetAllZonesInfo
        Return zones.ToArray()
    End Function

    Public Sub SetAllZonesPower(ByVal Power As Boolean, ByVal SleepDelay As Integer) Implements ISystemSvc.SetAllZonesPower
        For Each zone In zones
            zone.Power = Power
            zone.SleepEnabled = SleepDelay > 0
            zone.SleepEventSchedule = SleepDelay
        Next
    End Sub

    Public Sub SetZoneName(ByVal ZoneID As Integer, ByVal Name As String) Implements ISystemSvc.SetZoneName
        FindZone(ZoneID).Name = Name
    End Sub

    Public Sub SetZonePower(ByVal ZoneID As Integer, ByVal Power As Boolean) Implements ISystemSvc.SetZonePower
        FindZone(ZoneID).Power = Power
    End Sub

    Public Sub SetZoneSource(ByVal ZoneID As Integer, ByVal SourceID As Integer) Implements ISystemSvc.SetZoneSource
        FindZone(ZoneID).SourceID = FindSource(SourceID).SourceID
    End Sub

    Public Sub SetZoneMute(ByVal ZoneID As Integer, ByVal Mute As Boolean) Implements ISystemSvc.SetZoneMute
        FindZone(ZoneID).Mute = Mute
    End Sub

    Public Sub SetZoneVolume(ByVal ZoneID As Integer, ByVal Volume As Integer) Implements ISystemSvc.SetZoneVolume
        FindZone(ZoneID).Volume = Volume
    End Sub

    Public Sub SetZoneHidden(ByVal ZoneID As Integer, ByVal Hidden As Boolean) Implements ISystemSvc.SetZoneHidden
        FindZone(ZoneID).Hidden = Hidden
    End Sub

    Public Sub SetZoneDND(ByVal ZoneID As Integer, ByVal DND As Boolean) Implements ISystemSvc.SetZoneDND
        FindZone(ZoneID).DND = DND
    End Sub

    Public Sub SetZoneSourcesEnabled(ByVal ZoneID As Integer, ByVal SourcesEnabled As Integer) Implements ISystemSvc.SetZoneSourcesEnabled
        FindZone(ZoneID).EnabledSources = SourcesEnabled
    End Sub

    Public Sub SetZoneKeypadLock(ByVal ZoneID As Integer, ByVal KeypadLock As Boolean) Implements ISystemSvc.SetZoneKeypadLock
        FindZone(ZoneID).KeypadLock = KeypadLock
    End Sub

    Public Sub SetZonePartyMode(ByVal ZoneID As Integer, ByVal PartyMode As Boolean) Implements ISystemSvc.SetZonePartyMode
        FindZone(ZoneID).PartyMode = PartyMode
    End Sub

    Public Sub SetZoneMasterMode(ByVal ZoneID As Integer, ByVal MasterMode As Boolean) Implements ISystemSvc.SetZoneMasterMode
        FindZone(ZoneID).MasterMode = MasterMode
    End Sub

    Public Sub SetZoneBalance(ByVal ZoneID As Integer, ByVal Balance As Integer) Implements ISystemSvc.SetZoneBalance
        FindZone(ZoneID).Balance = Balance
    End Sub

    Public Sub SetZoneBass(ByVal ZoneID As Integer, ByVal Bass As Integer) Implements ISystemSvc.SetZoneBass
        FindZone(ZoneID).Bass = Bass
    End Sub

    Public Sub SetZoneTreble(ByVal ZoneID As Integer, ByVal Treble As Integer) Implements ISystemSvc.SetZoneTreble
        FindZone(ZoneID).Treble = Treble
    End Sub

    Public Sub SetZoneLoudness(ByVal ZoneID As Integer, ByVal Loudness As Boolean) Implements ISystemSvc.SetZoneLoudness
        FindZone(ZoneID).Loudness = Loudness
    End Sub

    Public Sub SetZoneMaxVolume(ByVal ZoneID As Integer, ByVal MaxVolume As Integer) Implements ISystemSvc.SetZoneMaxVolume
        FindZone(ZoneID).MaxVolume = MaxVolume
    End Sub

    Public Sub SetZonePowerOnVolume(ByVal ZoneID As Integer, ByVal PowerOnVolume As Integer) Implements ISystemSvc.SetZonePowerOnVolume
        FindZone(ZoneID).PowerOnVolume = PowerOnVolume
    End Sub

    Public Sub SetZoneResetVolumeOnPower(ByVal ZoneID As Integer, ByVal ResetVolumeOnPower As Boolean) Implements ISystemSvc.SetZoneResetVolumeOnPower
        FindZone(ZoneID).ResetPowerOnVolume = ResetVolumeOnPower
    End Sub

    Public Sub SetZoneEnableExtMuteOrPage(ByVal ZoneID As Integer, ByVal Enable As Boolean) Implements ISystemSvc.SetZoneEnableExtMuteOrPage
        FindZone(ZoneID).EnableMuteOrPage = If(Enable, 1, 0)
    End Sub

    Public Sub SetZonePageVolume(ByVal ZoneID As Integer, ByVal PageVolume As Integer) Implements ISystemSvc.SetZonePageVolume
        FindZone(ZoneID).PageVolume = PageVolume
    End Sub

    Public Sub SetZoneSleep(ByVal ZoneID As Integer, ByVal EnableSleep As Boolean, ByVal SleepDelay As Integer) Implements ISystemSvc.SetZoneSleep
        Dim zone = FindZone(ZoneID)
        zone.SleepEnabled = EnableSleep
        zone.SleepEventSchedule = SleepDelay
    End Sub
#End Region

#Region "Source"
    Public Function GetSourceInfo(ByVal SourceID As Integer) As SourceInfo Implements ISystemSvc.GetSourceInfo
        Return FindSource(SourceID)
    End Function

    Public Function GetAllSourcesInfo() As SourceInfo() Implements ISystemSvc.GetAllSourcesInfo
        Return sources.ToArray()
    End Function

    Public Sub SetSourceName(ByVal SourceID As Integer, ByVal Name As String) Implements ISystemSvc.SetSourceName
        FindSource(SourceID).Name = Name
    End Sub

    Public Sub SetSourceHidden(ByVal SourceID As Integer, ByVal Hidden As Boolean) Implements ISystemSvc.SetSourceHidden
        FindSource(SourceID).Hidden = Hidden
    End Sub
#End Region

#Region "Wakeup Schedule"
    Public Function GetZoneWakeupSchedule(ByVal ZoneID As Integer) As WakeupScheduleItem() Implements ISystemSvc.GetZoneWakeupSchedule
        Return FindZone(ZoneID).WakeupEventSchedule
    End Function

    Public Sub AddZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal Item As WakeupScheduleItem) Implements ISystemSvc.AddZoneWakeupScheduleItem
        EditSchedule(ZoneID, Sub(list) list.Add(Item))
    End Sub

    Public Sub UpdateWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer, ByVal Item As WakeupScheduleItem) Implements ISystemSvc.UpdateWakeupScheduleItem
        EditSchedule(ZoneID, Sub(list) list(CheckIndex(ItemIndex, list.Count, "wake-up item")) = Item)
    End Sub

    Public Sub DeleteZoneWakeupScheduleItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements ISystemSvc.DeleteZoneWakeupScheduleItem
        EditSchedule(ZoneID, Sub(list) list.RemoveAt(CheckIndex(ItemIndex, list.Count, "wake-up item")))
    End Sub

    Private Sub EditSchedule(ByVal ZoneID As Integer, ByVal edit As Action(Of List(Of WakeupScheduleItem)))
        Dim zone = FindZone(ZoneID)
        zone.WakeupEventSchedule = Edited(zone.WakeupEventSchedule, edit)
        zone.WakeupScheduled = zone.WakeupEventSchedule.Length > 0
    End Sub
#End Region

#Region "Zone Groups"
    Public Function RecordZoneGroup() As ZoneInfo Implements ISystemSvc.RecordZoneGroup
        Dim id = Math.Max(FirstZoneGroupID - 1, zones.Max(Function(z) z.ZoneID)) + 1
        Dim group As New ZoneInfo With {.ZoneID = id, .Name = "Zone Group " & id, .ZoneGroupInfo = {}, .WakeupEventSchedule = {}, .MaxVolume = volumeSettings.Maximum}
        zones.Add(group)
        Return group
    End Function

    Public Function GetZoneGroupInfo(ByVal ZoneGroupID As Integer) As ZoneGroupItem() Implements ISystemSvc.GetZoneGroupInfo
        Return FindGroup(ZoneGroupID).ZoneGroupInfo
    End Function

    Public Sub DeleteZoneGroup(ByVal ZoneGroupID As Integer) Implements ISystemSvc.DeleteZoneGroup
        zones.Remove(FindGroup(ZoneGroupID))
    End Sub

    Public Sub AddZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As ZoneGroupItem) Implements ISystemSvc.AddZoneGroupItem
        FindZone(Item.ZoneID)
        EditGroup(ZoneGroupID, Sub(list) list.Add(Item))
    End Sub

    Public Sub UpdateZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal Item As ZoneGroupItem) Implements ISystemSvc.UpdateZoneGroupItem
        EditGroup(ZoneGroupID, Sub(list) list(MemberIndex(list, ZoneGroupID, Item.ZoneID)) = Item)
    End Sub

    Public Sub DeleteZoneGroupItem(ByVal ZoneGroupID As Integer, ByVal ZoneID As Integer) Implements ISystemSvc.DeleteZoneGroupItem
        EditGroup(ZoneGroupID, Sub(list) list.RemoveAt(MemberIndex(list, ZoneGroupID, ZoneID)))
    End Sub

    Private Sub EditGroup(ByVal ZoneGroupID As Integer, ByVal edit As Action(Of List(Of ZoneGroupItem)))
        Dim group = FindGroup(ZoneGroupID)
        group.ZoneGroupInfo = Edited(group.ZoneGroupInfo, edit)
    End Sub

    Private Shared Function MemberIndex(ByVal list As List(Of ZoneGroupItem), ByVal ZoneGroupID As Integer, ByVal ZoneID As Integer) As Integer
        Dim index = list.FindIndex(Function(m) m.ZoneID = ZoneID)
        If index < 0 Then Throw New FaultException("Zone " & ZoneID & " is not in zone group " & ZoneGroupID)
        Return index
    End Function
#End Region

#Region "Music Collection"
    Public Function GetMusicServicesForZone(ByVal ZoneID As Integer) As MediaCollection Implements ISystemSvc.GetMusicServicesForZone
        FindZone(ZoneID)
        Return BrowseMediaCollection(library.ID, 0, 0, Nothing, MediaAttribute.Name, Nothing)
    End Function

    Public Function GetMediaCollection(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal Filter As String, ByVal IncludeAttributes As KeyValueElem()) As MediaCollection Implements ISystemSvc.GetMediaCollection
        Return BrowseMediaCollection(CollectionID, StartIndex, MaxItems, Filter, MediaAttribute.Name, IncludeAttributes)
    End Function

    ''' <summary>
    ''' One page of the collection's children, sub-collections first, of those whose name (or
    ''' FilterType's attribute) contains Filter. MaxItems of 0 or less means no limit.
    ''' </summary>
    Public Function BrowseMediaCollection(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal Filter As String, ByVal FilterType As Integer, ByVal IncludeAttributes As KeyValueElem()) As MediaCollection
        Dim collection = FindCollection(CollectionID)
        If MaxItems <= 0 Then MaxItems = Integer.MaxValue
        Dim subCollections = collection.MediaCollections.Where(Function(c) Matches(c.Name, c.Attributes, Filter, FilterType)).ToArray()
        Dim subItems = collection.MediaItems.Where(Function(i) Matches(i.Name, i.Attributes, Filter, FilterType)).ToArray()
        Dim result = Header(collection)
        result.MediaCollections = subCollections.Skip(StartIndex).Take(MaxItems).Select(AddressOf Header).ToArray()
        result.MediaItems = Included(subItems.Skip(StartIndex - subCollections.Length).Take(MaxItems - result.MediaCollections.Length), IncludeAttributes)
        result.TotalItemsAvailable = subCollections.Length + subItems.Length
        Return result
    End Function

    Public Function SearchMediaCollection(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchText As String, ByVal SearchTypesEnum As Integer, ByVal IncludeAttributes As KeyValueElem()) As MediaCollection Implements ISystemSvc.SearchMediaCollection
        Return SearchMediaCollectionByAttribute(CollectionID, StartIndex, MaxItems, SearchText, SearchTypesEnum, IncludeAttributes)
    End Function

    ''' <summary>One page of the items anywhere under the collection whose name (or SearchAttribute's attribute) contains SearchText.</summary>
    Public Function SearchMediaCollectionByAttribute(ByVal CollectionID As String, ByVal StartIndex As Integer, ByVal MaxItems As Integer, ByVal SearchText As String, ByVal SearchAttribute As Integer, ByVal IncludeAttributes As KeyValueElem()) As MediaCollection Implements ISystemSvc.SearchMediaCollectionByAttribute
        Dim collection = FindCollection(CollectionID)
        Dim found = ItemsUnder(collection).Where(Function(i) Matches(i.Name, i.Attributes, SearchText, SearchAttribute)).ToArray()
        Dim result = Header(collection)
        result.MediaItems = Included(found.Skip(StartIndex).Take(If(MaxItems > 0, MaxItems, Integer.MaxValue)), IncludeAttributes)
        result.TotalItemsAvailable = found.Length
        Return result
    End Function

    Public Function PlayMediaCollectionOrItem(ByVal ZoneID As Integer, ByVal ItemID As String, ByVal Filter As String, ByVal AddToQueue As Integer) As Integer Implements ISystemSvc.PlayMediaCollectionOrItem
        Return PlayMedia(ZoneID, ItemID, Filter, MediaAttribute.Name, AddToQueue)
    End Function

    ''' <summary>
    ''' Queues the item, or the items under the collection or in the playlist that pass the
    ''' filter, on the zone's source: in place of its queue, playing the first, or after it when
    ''' AddToQueue is Append. Returns how many it queued.
    ''' </summary>
    Public Function PlayMedia(ByVal ZoneID As Integer, ByVal ItemID As String, ByVal Filter As String, ByVal FilterType As Integer, ByVal AddToQueue As Integer) As Integer
        Dim state = StateOf(ZoneID)
        Dim chosen As MediaItem()
        If ItemID IsNot Nothing AndAlso items.ContainsKey(ItemID) Then
            chosen = {items(ItemID)}
        ElseIf ItemID IsNot Nothing AndAlso collections.ContainsKey(ItemID) Then
            chosen = ItemsUnder(collections(ItemID)).Where(Function(i) Matches(i.Name, i.Attributes, Filter, FilterType)).ToArray()
        ElseIf playlists.Exists(Function(p) p.Info.PlaylistID = ItemID) Then
            chosen = FindPlaylist(ItemID).Items.Where(Function(i) Matches(i.Name, i.Attributes, Filter, FilterType)).ToArray()
        Else
            Throw New FaultException("Unknown item " & ItemID)
        End If
        If AddToQueue = QueueAction.Append Then
            state.Queue.AddRange(chosen)
        Else
            state.Queue.Clear()
            state.Queue.AddRange(chosen)
            If chosen.Length > 0 Then PlayAt(state, 0) Else StopSong(ZoneID)
        End If
        Return chosen.Length
    End Function

    Public Sub RefreshMediaCollection(ByVal ZoneID As Integer, ByVal CollectionID As String) Implements ISystemSvc.RefreshMediaCollection
        FindZone(ZoneID)
        FindCollection(CollectionID)
        LoadLibrary()
    End Sub

    Public Sub RefreshMediaCollectionByMediaType(ByVal MediaType As Integer) Implements ISystemSvc.RefreshMediaCollectionByMediaType
        LoadLibrary()
    End Sub

    ''' <summary>The collection without its children, as a page or a child shows it.</summary>
    Private Shared Function Header(ByVal collection As MediaCollection) As MediaCollection
        Return New MediaCollection With {.ID = collection.ID, .Name = collection.Name, .ArtworkID = collection.ID, .Attributes = collection.Attributes,
            .AllowSelect = True, .AllowAddToQueue = True, .AllowLibraryRefresh = True, .TotalItemsAvailable = collection.TotalItemsAvailable}
    End Function

    Private Shared Function ItemsUnder(ByVal collection As MediaCollection) As IEnumerable(Of MediaItem)
        Return collection.MediaItems.Concat(collection.MediaCollections.SelectMany(AddressOf ItemsUnder))
    End Function

    ''' <summary>True when the text is empty or the name (or the attribute that type names) contains it.</summary>
    Private Shared Function Matches(ByVal name As String, ByVal attributes As KeyValueElem(), ByVal text As String, ByVal type As Integer) As Boolean
        If String.IsNullOrEmpty(text) Then Return True
        If type <> MediaAttribute.Name Then
            Dim key = [Enum].GetName(GetType(MediaAttribute), type)
            name = attributes.Where(Function(a) a.Key = key).Select(Function(a) a.Value).FirstOrDefault()
        End If
        Return name IsNot Nothing AndAlso name.IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>The items with only the attributes whose keys IncludeAttributes lists, when it lists any.</summary>
    Private Shared Function Included(ByVal found As IEnumerable(Of MediaItem), ByVal IncludeAttributes As KeyValueElem()) As MediaItem()
        If IncludeAttributes Is Nothing OrElse IncludeAttributes.Length = 0 Then Return found.ToArray()
        Return found.Select(Function(i) New MediaItem With {.MediaID = i.MediaID, .Name = i.Name, .ArtworkID = i.ArtworkID, .Type = i.Type,
            .Attributes = i.Attributes.Where(Function(a) IncludeAttributes.Any(Function(k) k.Key = a.Key)).ToArray()}).ToArray()
    End Function
#End Region

#Region "Now Playing Queue"
    Private Shared Function NowPlaying(ByVal state As SourceState) As NowPlayingMediaItem
        Return New NowPlayingMediaItem With {.MediaItem = If(state.Queue.Count = 0, Nothing, state.Queue(state.Index)), .Status = state.Status,
            .Progress = state.Position, .QueueCount = state.Queue.Count, .QueueSongIndex = state.Index, .ShuffleMode = state.Shuffle, .RepeatMode = state.Repeat}
    End Function

    Private Shared Sub PlayAt(ByVal state As SourceState, ByVal index As Integer)
        state.Index = index
        state.Position = 0
        state.Status = PlayStatus.Playing
    End Sub

    Public Function GetCurrentSong(ByVal ZoneID As Integer) As NowPlayingMediaItem Implements ISystemSvc.GetCurrentSong
        Return NowPlaying(StateOf(ZoneID))
    End Function

    Public Function GetCurrentSongForAllSources() As NowPlayingMediaItem() Implements ISystemSvc.GetCurrentSongForAllSources
        Return states.Select(AddressOf NowPlaying).ToArray()
    End Function

    ''' <summary>Plays the next item; after the last, the first again when RepeatMode is All, else it stops.</summary>
    Public Function NextSong(ByVal ZoneID As Integer) As NowPlayingMediaItem Implements ISystemSvc.NextSong
        Dim state = StateOf(ZoneID)
        If state.Index + 1 < state.Queue.Count Then
            PlayAt(state, state.Index + 1)
        ElseIf state.Repeat = RepeatModes.All AndAlso state.Queue.Count > 0 Then
            PlayAt(state, 0)
        Else
            state.Status = PlayStatus.Stopped
        End If
        Return NowPlaying(state)
    End Function

    ''' <summary>Plays the previous item; before the first, the last when RepeatMode is All, else the first from its start.</summary>
    Public Function PreviousSong(ByVal ZoneID As Integer) As NowPlayingMediaItem Implements ISystemSvc.PreviousSong
        Dim state = StateOf(ZoneID)
        If state.Index > 0 Then
            PlayAt(state, state.Index - 1)
        ElseIf state.Repeat = RepeatModes.All AndAlso state.Queue.Count > 0 Then
            PlayAt(state, state.Queue.Count - 1)
        Else
            state.Position = 0
        End If
        Return NowPlaying(state)
    End Function

    Public Function SetPositionInSong(ByVal ZoneID As Integer, ByVal Position As Integer) As NowPlayingMediaItem Implements ISystemSvc.SetPositionInSong
        Dim state = StateOf(ZoneID)
        state.Position = Position
        Return NowPlaying(state)
    End Function

    Public Sub PlaySong(ByVal ZoneID As Integer) Implements ISystemSvc.PlaySong
        Dim state = StateOf(ZoneID)
        If state.Queue.Count > 0 Then state.Status = PlayStatus.Playing
    End Sub

    Public Sub PauseSong(ByVal ZoneID As Integer) Implements ISystemSvc.PauseSong
        Dim state = StateOf(ZoneID)
        If state.Status = PlayStatus.Playing Then state.Status = PlayStatus.Paused
    End Sub

    Public Sub StopSong(ByVal ZoneID As Integer) Implements ISystemSvc.StopSong
        Dim state = StateOf(ZoneID)
        state.Status = PlayStatus.Stopped
        state.Position = 0
    End Sub

    Public Sub SetQueueShuffleMode(ByVal ZoneID As Integer, ByVal ShuffleMode As Boolean) Implements ISystemSvc.SetQueueShuffleMode
        StateOf(ZoneID).Shuffle = ShuffleMode
    End Sub

    Public Sub SetQueueRepeatMode(ByVal ZoneID As Integer, ByVal RepeatMode As Integer) Implements ISystemSvc.SetQueueRepeatMode
        StateOf(ZoneID).Repeat = RepeatMode
    End Sub

    ''' <summary>Stores the rating as the current item's "Rating" attribute.</summary>
    Public Sub SetRating(ByVal ZoneID As Integer, ByVal Rating As Integer) Implements ISystemSvc.SetRating
        Dim state = StateOf(ZoneID)
        Dim item = state.Queue(CheckIndex(state.Index, state.Queue.Count, "queue item"))
        item.Attributes = item.Attributes.Where(Function(a) a.Key <> "Rating").Concat({New KeyValueElem With {.Key = "Rating", .Value = Rating.ToString()}}).ToArray()
    End Sub

    Public Function GetCurrentQueue(ByVal ZoneID As Integer, ByVal StartIndex As Integer, ByVal MaxItems As Integer) As NowPlayingQueue Implements ISystemSvc.GetCurrentQueue
        Dim state = StateOf(ZoneID)
        Return New NowPlayingQueue With {.MediaItems = state.Queue.Skip(StartIndex).Take(If(MaxItems > 0, MaxItems, Integer.MaxValue)).ToArray(),
            .QueueCount = state.Queue.Count, .QueueSongIndex = state.Index, .StartIndex = StartIndex}
    End Function

    Public Sub DeleteQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements ISystemSvc.DeleteQueueItem
        Dim state = StateOf(ZoneID)
        state.Queue.RemoveAt(CheckIndex(ItemIndex, state.Queue.Count, "queue item"))
        If ItemIndex < state.Index OrElse state.Index = state.Queue.Count AndAlso state.Index > 0 Then state.Index -= 1
        If state.Queue.Count = 0 Then StopSong(ZoneID)
    End Sub

    Public Sub DeleteQueue(ByVal ZoneID As Integer) Implements ISystemSvc.DeleteQueue
        Dim state = StateOf(ZoneID)
        state.Queue.Clear()
        state.Index = 0
        StopSong(ZoneID)
    End Sub

    Public Sub PlayQueueItem(ByVal ZoneID As Integer, ByVal ItemIndex As Integer) Implements ISystemSvc.PlayQueueItem
        Dim state = StateOf(ZoneID)
        PlayAt(state, CheckIndex(ItemIndex, state.Queue.Count, "queue item"))
    End Sub

    ''' <summary>
    ''' Moves the item to stand before the item that InsertBeforeItemIndex names in the queue as
    ''' it was (the queue's length puts it last); the current item stays current.
    ''' </summary>
    Public Sub MoveQueueItem(ByVal ZoneID As Integer, ByVal AtItemIndex As Integer, ByVal InsertBeforeItemIndex As Integer) Implements ISystemSvc.MoveQueueItem
        Dim state = StateOf(ZoneID)
        Dim item = state.Queue(CheckIndex(AtItemIndex, state.Queue.Count, "queue item"))
        Dim target = CheckIndex(InsertBeforeItemIndex, state.Queue.Count + 1, "queue item")
        If target > AtItemIndex Then target -= 1
        state.Queue.RemoveAt(AtItemIndex)
        state.Queue.Insert(target, item)
        If state.Index = AtItemIndex Then
            state.Index = target
        Else
            If AtItemIndex < state.Index Then state.Index -= 1
            If target <= state.Index Then state.Index += 1
        End If
    End Sub
#End Region

#Region "Playlists"
    Public Sub SaveQueueAsPlaylist(ByVal ZoneID As Integer, ByVal Info As CTPlaylistInfo) Implements ISystemSvc.SaveQueueAsPlaylist
        Dim queue = StateOf(ZoneID).Queue.ToArray()
        lastPlaylistID += 1
        Info.PlaylistID = "playlist-" & lastPlaylistID
        playlists.Add(New Playlist With {.Info = Info, .Items = queue})
    End Sub

    Public Function GetLanraLorPlaylists() As CTPlaylistInfo() Implements ISystemSvc.GetLanraLorPlaylists
        Return playlists.Select(Function(p) p.Info).ToArray()
    End Function

    Public Sub UpdateLanraLorPlaylist(ByVal Info As CTPlaylistInfo) Implements ISystemSvc.UpdateLanraLorPlaylist
        FindPlaylist(Info.PlaylistID).Info = Info
    End Sub

    Public Sub DeleteLanraLorPlaylist(ByVal Info As CTPlaylistInfo) Implements ISystemSvc.DeleteLanraLorPlaylist
        playlists.Remove(FindPlaylist(Info.PlaylistID))
    End Sub
#End Region

#Region "Tuner"
    ''' <summary>
    ''' Tunes the zone's tuner in the band (a new band starts at its first station), moves it as
    ''' move says and returns what it now plays.
    ''' </summary>
    Private Function Tune(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal move As Func(Of BandRange, Decimal, Decimal)) As NowPlayingMediaItem
        FindZone(ZoneID)
        If Not bands.ContainsKey(Band) Then Throw New FaultException("Unknown band " & Band)
        Dim range = bands(Band)
        If Not tuners.ContainsKey(ZoneID) OrElse tuners(ZoneID).Band <> Band Then
            tuners(ZoneID) = New TunerState With {.Band = Band, .Frequency = range.Stations.DefaultIfEmpty(range.Minimum).First()}
        End If
        Dim tuner = tuners(ZoneID)
        tuner.Frequency = move(range, tuner.Frequency)
        Dim station = tuner.Frequency.ToString(CultureInfo.InvariantCulture)
        Return New NowPlayingMediaItem With {.Status = PlayStatus.Playing,
            .MediaItem = New MediaItem With {.MediaID = station, .Name = CType(Band, TunerBands).ToString() & " " & station, .Type = MediaTypes.Station}}
    End Function

    ''' <summary>The next station of the list above (or below) the frequency, round to the other end.</summary>
    Private Shared Function NextStation(ByVal range As BandRange, ByVal frequency As Decimal, ByVal up As Boolean) As Decimal
        If range.Stations.Length = 0 Then Return frequency
        If up Then Return range.Stations.Where(Function(s) s > frequency).DefaultIfEmpty(range.Stations.First()).First()
        Return range.Stations.Where(Function(s) s < frequency).DefaultIfEmpty(range.Stations.Last()).Last()
    End Function

    Public Function TunerBand(ByVal ZoneID As Integer, ByVal Band As Integer) As NowPlayingMediaItem Implements ISystemSvc.TunerBand
        Return Tune(ZoneID, Band, Function(range, frequency) frequency)
    End Function

    ''' <summary>One step of the band up or down, round to the other end of the band.</summary>
    Public Function TunerStep(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As NowPlayingMediaItem Implements ISystemSvc.TunerStep
        Return Tune(ZoneID, Band, Function(range, frequency)
                                      frequency += If(Up, range.Step, -range.Step)
                                      If frequency > range.Maximum Then Return range.Minimum
                                      If frequency < range.Minimum Then Return range.Maximum
                                      Return frequency
                                  End Function)
    End Function

    Public Function TunerSeek(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Up As Boolean) As NowPlayingMediaItem Implements ISystemSvc.TunerSeek
        Return Tune(ZoneID, Band, Function(range, frequency) NextStation(range, frequency, Up))
    End Function

    ''' <summary>Start goes on to the next station up; a stop stays where the scan is.</summary>
    Public Function TunerScan(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Start As Boolean) As NowPlayingMediaItem Implements ISystemSvc.TunerScan
        Return Tune(ZoneID, Band, Function(range, frequency) If(Start, NextStation(range, frequency, True), frequency))
    End Function

    Public Function TunerDirect(ByVal ZoneID As Integer, ByVal Band As Integer, ByVal Station As String) As NowPlayingMediaItem Implements ISystemSvc.TunerDirect
        Return Tune(ZoneID, Band, Function(range, frequency)
                                      Dim wanted As Decimal
                                      If Not Decimal.TryParse(Station, NumberStyles.Number, CultureInfo.InvariantCulture, wanted) OrElse wanted < range.Minimum OrElse wanted > range.Maximum Then
                                          Throw New FaultException("Unknown station " & Station)
                                      End If
                                      Return wanted
                                  End Function)
    End Function
#End Region

#Region "Artwork"
    ''' <summary>A blank square PNG, as large as MaxImageWidthHeight allows up to 64 pixels.</summary>
    Public Function GetArtwork(ByVal ID As String, ByVal MediaType As Integer, ByVal MaxImageWidthHeight As Integer) As Artwork Implements ISystemSvc.GetArtwork
        If MaxImageWidthHeight < 1 Then Throw New FaultException("No artwork fits in " & MaxImageWidthHeight & " pixels")
        Dim side = Math.Min(MaxImageWidthHeight, 64)
        Using image As New Drawing.Bitmap(side, side), stream As New MemoryStream()
            image.Save(stream, Drawing.Imaging.ImageFormat.Png)
            Return New Artwork With {.Data = stream.ToArray(), .Width = side, .Height = side, .Type = ImageTypes.Png}
        End Using
    End Function
#End Region

End Class
