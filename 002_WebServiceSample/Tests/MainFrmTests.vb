<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The desktop program's jobs, through its own MainFrm against the hosted stand-in.</summary>
Public Class MainFrmTests

    ''' <summary>Creates and shows MainFrm as the program's start does, which runs its Load.</summary>
    Private Shared Function OpenForm() As MainFrm
        ' Set to False before the form is built, so creating its controls does not install a
        ' WindowsFormsSynchronizationContext on the test thread in place of the context the test
        ' runner put there.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Dim form As New MainFrm()
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Searches nested containers too. Single throws when the name matches no control or more
        ' than one, and DirectCast throws when the control is not a T, so a renamed or retyped
        ' control fails the test straight away.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub StartUpCheckReturnsTheRefusedLicence()
        Using standIn As New HostedStandIn()
            Using form As New MainFrm()
                ' The form is never shown, so its Load does not run and the check is called on its
                ' own.
                Assert.False(form.WebServicesAvailableAndLicenseValid())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StartUpCheckWaitsUntilTheServiceHasStarted()
        ' Hosted without load, so the service answers calls but has not finished its start-up
        ' until the task below loads the data file.
        Using standIn As New HostedStandIn(load:=False)
            Using form As New MainFrm()
                ' After 1.5 seconds the task completes start-up and accepts the licence; before
                ' that there is no started, licensed service for the check to report.
                Dim started = Threading.Tasks.Task.Run(Sub()
                                                           Threading.Thread.Sleep(1500)
                                                           standIn.Service.Load(HostedStandIn.DataFile)
                                                           standIn.Service.LicenseValid = True
                                                       End Sub)
                Dim clock = Stopwatch.StartNew()
                ' Blocks the test thread until the check returns, while the task finishes on a
                ' pool thread.
                Assert.True(form.WebServicesAvailableAndLicenseValid())
                ' A True result in under 1500 ms would mean the check returned without waiting for
                ' the task's Load and licence change.
                Assert.True(clock.ElapsedMilliseconds >= 1500)
                started.Wait()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StartUpCheckFailsWhenTheServiceCannotBeReached()
        Using form As New MainFrm()
            Assert.False(form.WebServicesAvailableAndLicenseValid())
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsZonesSourcesVolumeRangeAndTheFirstZone()
        Using standIn As New HostedStandIn()
            standIn.Service.LicenseValid = True
            Using form = OpenForm()
                ' Four entries, while the client tests count three zones and one zone group;
                ' Ground Floor, at index 3, is the entry the form marks as a zone group in the
                ' next test.
                Assert.Equal({"Study", "Garage", "Hall", "Ground Floor"}, Find(Of ComboBox)(form, "ZoneCB").Items.Cast(Of String)())
                Assert.Equal({"Disc Changer", "Radio", "Streamer"}, Find(Of ComboBox)(form, "SourceCB").Items.Cast(Of String)())
                Dim volume = Find(Of NumericUpDown)(form, "VolumeUD")
                ' The range 0 to 50 in steps of 1 matches the system's VolumeSettings, and 14 is
                ' the volume that later tests read from zone 5. The values are Decimal because
                ' NumericUpDown uses Decimal.
                Assert.Equal({0D, 50D, 1D, 14D}, {volume.Minimum, volume.Maximum, volume.Increment, volume.Value})
                Assert.Equal(0, Find(Of ComboBox)(form, "ZoneCB").SelectedIndex)
                Assert.Equal("Study", Find(Of TextBox)(form, "NameTB").Text)
                Assert.True(Find(Of CheckBox)(form, "PowerCB").Checked)
                Assert.False(Find(Of CheckBox)(form, "ZoneGroupCB").Checked)
                ' Index 2 in SourceCB is Streamer.
                Assert.Equal(2, Find(Of ComboBox)(form, "SourceCB").SelectedIndex)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAnotherZoneShowsIt()
        Using standIn As New HostedStandIn()
            standIn.Service.LicenseValid = True
            Using form = OpenForm()
                ' Setting SelectedIndex in code raises the same change event as a user's choice,
                ' and the assertions below expect every control to show the newly chosen entry.
                Find(Of ComboBox)(form, "ZoneCB").SelectedIndex = 3
                Assert.Equal("Ground Floor", Find(Of TextBox)(form, "NameTB").Text)
                Assert.True(Find(Of CheckBox)(form, "ZoneGroupCB").Checked)
                Assert.True(Find(Of CheckBox)(form, "PowerCB").Checked)
                Assert.Equal(22D, Find(Of NumericUpDown)(form, "VolumeUD").Value)
                Assert.Equal(1, Find(Of ComboBox)(form, "SourceCB").SelectedIndex)

                Find(Of ComboBox)(form, "ZoneCB").SelectedIndex = 1
                Assert.Equal("Garage", Find(Of TextBox)(form, "NameTB").Text)
                Assert.False(Find(Of CheckBox)(form, "ZoneGroupCB").Checked)
                Assert.False(Find(Of CheckBox)(form, "PowerCB").Checked)
                Assert.Equal(30D, Find(Of NumericUpDown)(form, "VolumeUD").Value)
                Assert.Equal(0, Find(Of ComboBox)(form, "SourceCB").SelectedIndex)
                ' VolumeUD went from 14 to 22 and then to 30 as the zone changed, yet zone 5 still
                ' has 14, so filling the controls for a new zone must not send their change events
                ' back to the service.
                Assert.Equal(14, standIn.Service.GetZoneInfo(5).Volume)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PowerSwitchesTheSelectedZone()
        Using standIn As New HostedStandIn()
            standIn.Service.LicenseValid = True
            Using form = OpenForm()
                ' Index 1 is Garage, zone 6, which the previous test shows with its power off, so
                ' checking the box is a real change.
                Find(Of ComboBox)(form, "ZoneCB").SelectedIndex = 1
                Find(Of CheckBox)(form, "PowerCB").Checked = True
                Assert.True(standIn.Service.GetZoneInfo(6).Power)
                Find(Of CheckBox)(form, "PowerCB").Checked = False
                Assert.False(standIn.Service.GetZoneInfo(6).Power)
                ' Zone 5, the zone shown at start-up, stays on, so power reaches only the selected
                ' zone.
                Assert.True(standIn.Service.GetZoneInfo(5).Power)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NameRenamesTheZoneAndAnEmptyNameIsNotSent()
        Using standIn As New HostedStandIn()
            standIn.Service.LicenseValid = True
            Using form = OpenForm()
                Dim name = Find(Of TextBox)(form, "NameTB")
                ' Index 2 is Hall, so the rename goes to zone 7.
                Find(Of ComboBox)(form, "ZoneCB").SelectedIndex = 2
                name.Text = "Front Hall"
                Assert.Equal("Front Hall", standIn.Service.GetZoneInfo(7).Name)
                ' An empty name is refused: the box goes back to the last name, and the service
                ' keeps Front Hall.
                name.Text = ""
                Assert.Equal("Front Hall", name.Text)
                Assert.Equal("Front Hall", standIn.Service.GetZoneInfo(7).Name)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub VolumeSetsTheSelectedZonesVolume()
        Using standIn As New HostedStandIn()
            standIn.Service.LicenseValid = True
            Using form = OpenForm()
                Find(Of ComboBox)(form, "ZoneCB").SelectedIndex = 2
                ' 41 is inside the 0 to 50 range. Only zone 7, chosen at index 2, changes, while
                ' zone 5 stays at 14.
                Find(Of NumericUpDown)(form, "VolumeUD").Value = 41
                Assert.Equal(41, standIn.Service.GetZoneInfo(7).Volume)
                Assert.Equal(14, standIn.Service.GetZoneInfo(5).Volume)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SourceSetsTheSelectedZonesSource()
        Using standIn As New HostedStandIn()
            standIn.Service.LicenseValid = True
            Using form = OpenForm()
                Find(Of ComboBox)(form, "ZoneCB").SelectedIndex = 1
                ' On zone 6, SourceCB index 2 is sent as SourceID 2 and index 1 as SourceID 1.
                Find(Of ComboBox)(form, "SourceCB").SelectedIndex = 2
                Assert.Equal(2, standIn.Service.GetZoneInfo(6).SourceID)
                Find(Of ComboBox)(form, "SourceCB").SelectedIndex = 1
                Assert.Equal(1, standIn.Service.GetZoneInfo(6).SourceID)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Using standIn As New HostedStandIn()
            standIn.Service.LicenseValid = True
            WindowsFormsSynchronizationContext.AutoInstall = False
            ' Built directly rather than through OpenForm because Application.Run must show it.
            ' AutoInstall is cleared for the same reason as in OpenForm.
            Dim form As New MainFrm()
            ' Clicking from Shown means Load has run and the message loop is running when Exit is
            ' pressed.
            AddHandler form.Shown, Sub() Find(Of Button)(form, "ExitCmd").PerformClick()
            ' Runs a message loop on the test thread until the form closes; if Exit did not close
            ' it, this call would never return.
            Application.Run(form)
            ' Closing a form that is not modal disposes it, so IsDisposed shows that Exit closed
            ' the main form.
            Assert.True(form.IsDisposed)
        End Using
    End Sub
End Class
