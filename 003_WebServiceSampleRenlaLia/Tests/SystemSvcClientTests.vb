<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each region of the 2009/10 SystemSvcClient against the hosted stand-in: what a call sets,
''' the next call reads back.
''' </summary>
Public Class SystemSvcClientTests

    <Fact>
    Public Sub SystemReportsCountsRangesAndStartUp()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            Dim system = ws.GetSystemInfo()
            Assert.Equal({3, 1, 3}, {system.NumberOfZones, system.NumberOfZoneGroups, system.NumberOfSources})
            Assert.Equal({0, 50, 1}, {system.VolumeSettings.Minimum, system.VolumeSettings.Maximum, system.VolumeSettings.Increment})
            ' EQ steps by 2 between -10 and 10, while volume steps by 1 between 0 and 50.
            Assert.Equal({-10, 10, 2}, {system.EQSettings.Minimum, system.EQSettings.Maximum, system.EQSettings.Increment})
            Dim info = ws.GetApplicationInfo()
            ' Start-up is complete, at 100, because the constructor loaded the data file. The
            ' licence is refused until a test sets LicenseValid.
            Assert.True(info.InitComplete)
            Assert.Equal(100, info.InitProgress)
            Assert.False(info.LicenseValid)
            Assert.Equal("2009/10", info.WebServicesVersion)
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ZoneSettersAreReadBack()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            ' All of these calls go to zone 6; reading zone 5's name at the end shows that nothing
            ' else changed.
            ws.SetZoneName(6, "Workshop")
            ws.SetZonePower(6, True)
            ws.SetZoneSource(6, 2)
            ws.SetZoneMute(6, True)
            ws.SetZoneVolume(6, 17)
            ws.SetZoneHidden(6, True)
            ws.SetZoneDND(6, True)
            ws.SetZoneSourcesEnabled(6, 5)
            ws.SetZoneKeypadLock(6, True)
            ws.SetZonePartyMode(6, True)
            ws.SetZoneMasterMode(6, True)
            ws.SetZoneBalance(6, -3)
            ws.SetZoneBass(6, 4)
            ws.SetZoneTreble(6, -6)
            ws.SetZoneLoudness(6, True)
            ws.SetZoneMaxVolume(6, 45)
            ws.SetZonePowerOnVolume(6, 9)
            ws.SetZoneResetVolumeOnPower(6, True)
            ' A Boolean goes in, but EnableMuteOrPage comes back as a number, so True appears as 1
            ' in the expected list.
            ws.SetZoneEnableExtMuteOrPage(6, True)
            ws.SetZonePageVolume(6, 11)
            ' SleepEnabled and SleepEventSchedule are set together, here True and 30.
            ws.SetZoneSleep(6, True, 30)
            Dim zone = ws.GetZoneInfo(6)
            Assert.Equal("Workshop", zone.Name)
            ' The expected values and the properties are compared position by position, so both
            ' lists must keep the same order.
            Assert.Equal({2, 17, 5, -3, 4, -6, 45, 9, 1, 11, 30},
                         {zone.SourceID, zone.Volume, zone.EnabledSources, zone.Balance, zone.Bass, zone.Treble, zone.MaxVolume, zone.PowerOnVolume, zone.EnableMuteOrPage, zone.PageVolume, zone.SleepEventSchedule})
            Assert.All({zone.Power, zone.Mute, zone.Hidden, zone.DND, zone.KeypadLock, zone.PartyMode, zone.MasterMode, zone.Loudness, zone.ResetPowerOnVolume, zone.SleepEnabled}, AddressOf Assert.True)
            Assert.Equal("Study", ws.GetZoneInfo(5).Name)

            ' Zone 6 is on at this point, and every zone reads False afterwards, so the call
            ' switches off each zone.
            ws.SetAllZonesPower(False, 0)
            Assert.All(ws.GetAllZonesInfo(), Sub(z) Assert.False(z.Power))
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SourcesAreNumberedInOrderAndRenamedOrHidden()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            ' SourceIDs follow list order, 0 to 2, so 3 is the first unknown source, as the fault
            ' test expects.
            Assert.Equal({0, 1, 2}, ws.GetAllSourcesInfo().Select(Function(s) s.SourceID))
            ws.SetSourceName(1, "FM Radio")
            ws.SetSourceHidden(2, True)
            Assert.Equal("FM Radio", ws.GetSourceInfo(1).Name)
            Assert.True(ws.GetSourceInfo(2).Hidden)
            Assert.False(ws.GetSourceInfo(0).Hidden)
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WakeupItemsAreAddedUpdatedAndDeletedByIndex()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            ws.AddZoneWakeupScheduleItem(5, New WakeupScheduleItem With {.Name = "Weekdays", .DaysOfTheWeek = 31, .Volume = 10, .StartTime = New TimeSetting With {.Hour = 6, .Minute = 45}})
            ws.AddZoneWakeupScheduleItem(5, New WakeupScheduleItem With {.Name = "Weekend", .DaysOfTheWeek = 96})
            Assert.True(ws.GetZoneInfo(5).WakeupScheduled)
            ' Index 1 is the second item, Weekend, which is replaced as a whole by Sunday, while
            ' item 0 keeps its 6:45 start time.
            ws.UpdateWakeupScheduleItem(5, 1, New WakeupScheduleItem With {.Name = "Sunday", .DaysOfTheWeek = 64, .Enabled = True})
            Assert.Equal({"Weekdays", "Sunday"}, ws.GetZoneWakeupSchedule(5).Select(Function(i) i.Name))
            Assert.Equal(45, ws.GetZoneWakeupSchedule(5)(0).StartTime.Minute)
            ws.DeleteZoneWakeupScheduleItem(5, 0)
            ' The second delete at index 0 removes the item that moved down after the first,
            ' leaving the list empty and WakeupScheduled False.
            ws.DeleteZoneWakeupScheduleItem(5, 0)
            Assert.Empty(ws.GetZoneWakeupSchedule(5))
            Assert.False(ws.GetZoneInfo(5).WakeupScheduled)
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ZoneGroupsAreRecordedFilledAndDeleted()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            Dim group = ws.RecordZoneGroup()
            ' 1001 follows group 1000, which already exists in the data with two members.
            Assert.Equal(1001, group.ZoneID)
            ws.AddZoneGroupItem(group.ZoneID, New ZoneGroupItem With {.ZoneID = 5})
            ws.AddZoneGroupItem(group.ZoneID, New ZoneGroupItem With {.ZoneID = 6})
            ' The member is found by its ZoneID, 6, not by its position; the delete below works
            ' the same way with ZoneID 5.
            ws.UpdateZoneGroupItem(group.ZoneID, New ZoneGroupItem With {.ZoneID = 6, .Master = True, .VolumeAdjustment = 3})
            ws.DeleteZoneGroupItem(group.ZoneID, 5)
            Dim members = ws.GetZoneGroupInfo(group.ZoneID)
            Assert.Equal(6, members.Single().ZoneID)
            Assert.True(members.Single().Master)
            Assert.Equal(3, members.Single().VolumeAdjustment)
            Assert.Equal(2, ws.GetSystemInfo().NumberOfZoneGroups)
            ws.DeleteZoneGroup(group.ZoneID)
            Assert.DoesNotContain(ws.GetAllZonesInfo(), Function(z) z.ZoneID = group.ZoneID)
            ' Group 1000 keeps its two members after group 1001 is deleted.
            Assert.Equal(2, ws.GetZoneGroupInfo(1000).Length)
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MusicCollectionIsBrowsedByPagesSearchedAndPlayed()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            Assert.Equal({"albums", "empty"}, ws.GetMusicServicesForZone(5).MediaCollections.Select(Function(c) c.ID))
            ' Three children in all: start 0 with count 2 gives album-a and album-b, with more
            ' still to come, and start 2 gives only c1, with none left. The last argument names
            ' the attribute the filter applies to.
            Dim page = ws.GetMediaCollection("albums", 0, 2, Nothing, MediaAttribute.Name)
            Assert.Equal({"album-a", "album-b"}, page.MediaCollections.Select(Function(c) c.ID))
            Assert.True(page.MoreItemsAvailable)
            page = ws.GetMediaCollection("albums", 2, 2, Nothing, MediaAttribute.Name)
            Assert.Equal({"c1"}, page.MediaItems.Select(Function(i) i.MediaID))
            Assert.False(page.MoreItemsAvailable)
            ' Inside album-b, filtering the Artist attribute by "tor" keeps b1 and b2.
            Assert.Equal({"b1", "b2"}, ws.GetMediaCollection("album-b", 0, 10, "tor", MediaAttribute.Artist).MediaItems.Select(Function(i) i.MediaID))

            ' Matches come from below the direct children of albums, which are only album-a,
            ' album-b and c1.
            Assert.Equal({"a1", "a3", "b2"}, ws.SearchMediaCollection("albums", 0, 10, "light", MediaAttribute.Name).MediaItems.Select(Function(i) i.MediaID))
            Dim byGenre = ws.SearchMediaCollection("albums", 0, 2, "ambient", MediaAttribute.Genre)
            Assert.Equal({"a1", "a2"}, byGenre.MediaItems.Select(Function(i) i.MediaID))
            ' With count 2, the ambient genre search returns a1 and a2 and reports at least one
            ' more match after them.
            Assert.True(byGenre.MoreItemsAvailable)

            ' Playing albums filtered by Artist with "tor" replaces the queue with 2 songs, b1 and
            ' b2. Appending a2 adds 1, so the queue is b1, b2, a2.
            Assert.Equal(2, ws.PlayMediaCollectionOrItem(6, "albums", "tor", MediaAttribute.Artist, QueueAction.Replace))
            Assert.Equal(1, ws.PlayMediaCollectionOrItem(6, "a2", Nothing, MediaAttribute.Name, QueueAction.Append))
            Assert.Equal({"b1", "b2", "a2"}, ws.GetCurrentQueue(6, 0, 10).MediaItems.Select(Function(i) i.MediaID))
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub NowPlayingQueueIsPlayedAndEdited()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            ' All of albums gives 6 queued items, with c1 first and a1 second.
            ws.PlayMediaCollectionOrItem(6, "albums", Nothing, MediaAttribute.Name, QueueAction.Replace)
            Dim song = ws.GetCurrentSong(6)
            Assert.Equal({"c1", "6", "0"}, {song.MediaItem.MediaID, song.QueueCount.ToString(), song.QueueSongIndex.ToString()})
            Assert.Equal(PlayStatus.Playing, CType(song.Status, PlayStatus))
            Assert.Equal("a1", ws.NextSong(6).MediaItem.MediaID)
            Assert.Equal("c1", ws.PreviousSong(6).MediaItem.MediaID)
            Assert.Equal(42, ws.SetPositionInSong(6, 42).Progress)
            ws.PauseSong(6)
            Assert.Equal(PlayStatus.Paused, CType(ws.GetCurrentSong(6).Status, PlayStatus))
            ws.PlaySong(6)
            Assert.Equal(PlayStatus.Playing, CType(ws.GetCurrentSong(6).Status, PlayStatus))
            ws.SetQueueShuffleMode(6, True)
            ws.SetQueueRepeatMode(6, RepeatModes.All)
            ws.SetSongRating(6, 4)
            song = ws.GetCurrentSong(6)
            Assert.True(song.ShuffleMode)
            Assert.Equal(RepeatModes.All, CType(song.RepeatMode, RepeatModes))
            ' SetSongRating's 4 is read back as the string "4" in the Rating attribute.
            Assert.Equal("4", song.MediaItem.Attributes.Single(Function(a) a.Key = "Rating").Value)

            ' Index 5 is the last item. With repeat set to All, the next song wraps round to index
            ' 0, c1.
            ws.PlayQueueItem(6, 5)
            Assert.Equal("c1", ws.NextSong(6).MediaItem.MediaID)
            ws.MoveQueueItem(6, 0, 3)
            ws.DeleteQueueItem(6, 1)
            ' After the move and the delete, 5 items remain and the playing song c1 is at index 1,
            ' so the page from 1 with count 2 shows c1 and then a3.
            Dim queue = ws.GetCurrentQueue(6, 1, 2)
            Assert.Equal({"c1", "a3"}, queue.MediaItems.Select(Function(i) i.MediaID))
            Assert.Equal({5, 1, 1}, {queue.QueueCount, queue.QueueSongIndex, queue.StartIndex})
            Assert.Equal("c1", ws.GetCurrentSongForAllSources()(0).MediaItem.MediaID)
            ' The second entry has no MediaItem, so it must be checked for Nothing before use.
            Assert.Null(ws.GetCurrentSongForAllSources()(1).MediaItem)

            ' Stopping leaves the queue in place; only DeleteQueue brings QueueCount to 0.
            ws.StopSong(6)
            Assert.Equal(PlayStatus.Stopped, CType(ws.GetCurrentSong(6).Status, PlayStatus))
            ws.DeleteQueue(6)
            Assert.Equal(0, ws.GetCurrentQueue(6, 0, 10).QueueCount)
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub QueueIsSavedAsPlaylistsThatAreListedUpdatedAndDeleted()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            ' album-b gives zone 5 a two-item queue, which both saved playlists copy.
            ws.PlayMediaCollectionOrItem(5, "album-b", Nothing, MediaAttribute.Name, QueueAction.Replace)
            ws.SaveQueueAsPlaylist(5, New CTPlaylistInfo With {.Name = "Rainy"})
            ws.SaveQueueAsPlaylist(5, New CTPlaylistInfo With {.Name = "Windy", .ShuffleMode = True})
            Dim playlists = ws.GetLanraLorPlaylists()
            Assert.Equal({"Rainy", "Windy"}, playlists.Select(Function(p) p.Name))
            Assert.NotEqual(playlists(0).PlaylistID, playlists(1).PlaylistID)
            playlists(0).Name = "Drizzle"
            ' The update takes the whole playlist with its new Name, and the delete also takes a
            ' playlist object rather than an ID.
            ws.UpdateLanraLorPlaylist(playlists(0))
            ws.DeleteLanraLorPlaylist(playlists(1))
            Assert.Equal("Drizzle", ws.GetLanraLorPlaylists().Single().Name)
            ws.DeleteQueue(5)
            ' After the queue is deleted, the playlist's ID refills it with the 2 saved items.
            Assert.Equal(2, ws.PlayMediaCollectionOrItem(5, playlists(0).PlaylistID, Nothing, MediaAttribute.Name, QueueAction.Replace))
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TunerMovesThroughTheBandsStations()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            Assert.Equal("90.1", ws.TunerBand(7, TunerBands.FM).MediaItem.MediaID)
            ' From 90.1, a seek up moves to the next station, 95.5, and a step up moves by one
            ' tenth to 95.6.
            Assert.Equal("95.5", ws.TunerSeek(7, TunerBands.FM, True).MediaItem.MediaID)
            Assert.Equal("95.6", ws.TunerStep(7, TunerBands.FM, True).MediaItem.MediaID)
            Assert.Equal("90.1", ws.TunerScan(7, TunerBands.FM, True).MediaItem.MediaID)
            ' Scanning up or down from 95.6 both land on 90.1.
            Assert.Equal("90.1", ws.TunerScan(7, TunerBands.FM, False).MediaItem.MediaID)
            Assert.Equal("FM 101.3", ws.TunerDirect(7, TunerBands.FM, "101.3").MediaItem.Name)
            Assert.Equal("AM 700", ws.TunerBand(7, TunerBands.AM).MediaItem.Name)
            Assert.Equal("530", ws.TunerDirect(5, TunerBands.AM, "530").MediaItem.MediaID)
            ' Zone 5 has its own tuner state; a step down from 530 wraps round to 1700.
            Assert.Equal("1700", ws.TunerStep(5, TunerBands.AM, False).MediaItem.MediaID)
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ArtworkIsAPngWithinTheAskedSize()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            Dim artwork = ws.GetArtwork("a1", MediaTypes.Song, 32)
            Assert.Equal({32, 32, CInt(ImageTypes.Png)}, {artwork.Width, artwork.Height, artwork.Type})
            ' Decoding the bytes proves that they form a PNG 32 pixels wide, matching the reported
            ' size and type.
            Using image = Drawing.Image.FromStream(New MemoryStream(artwork.Data))
                Assert.Equal(Drawing.Imaging.ImageFormat.Png, image.RawFormat)
                Assert.Equal(32, image.Width)
            End Using
            ws.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UnknownZoneSourceGroupAndIndexReachTheCallerAsFaults()
        Using standIn As New HostedStandIn()
            Dim ws As New SystemSvcClient()
            ' ThrowsAny also accepts typed faults derived from FaultException, and each message
            ' names the unknown zone, source, group or queue index.
            Assert.Contains("zone 99", Assert.ThrowsAny(Of FaultException)(Sub() ws.SetZoneVolume(99, 1)).Message)
            Assert.Contains("source 3", Assert.ThrowsAny(Of FaultException)(Sub() ws.SetZoneSource(5, 3)).Message)
            Assert.Contains("zone group 5", Assert.ThrowsAny(Of FaultException)(Sub() ws.GetZoneGroupInfo(5)).Message)
            Assert.Contains("index 0", Assert.ThrowsAny(Of FaultException)(Sub() ws.DeleteQueueItem(5, 0)).Message)
            ' A FaultException leaves the channel open, so the same client still reads zone 5's
            ' unchanged name after the four faults.
            Assert.Equal("Study", ws.GetZoneInfo(5).Name)
            ws.Close()
        End Using
    End Sub
End Class
