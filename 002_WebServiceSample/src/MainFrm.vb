Imports System.Diagnostics


Public Class MainFrm

#Region "Globals"
    ''' <summary>
    ''' The polling loop runs from 0 to this value inclusive with a one second sleep, so it makes 61
    ''' attempts over roughly 61 seconds.
    ''' </summary>
    Private Const MAX_WAIT_TILL_LANRALOR_INIT = 60

    Private ws As New SystemSvcClient       ' our web service client
    Private appInfo As lanralor.com.WebService._2009._07.ApplicationInfo
    Private sysInfo As lanralor.com.WebService._2009._07.SystemInfo
    Private sourceList() As lanralor.com.WebService._2009._07.SourceInfo
    Private zoneList() As lanralor.com.WebService._2009._07.ZoneInfo
    Private ignoreUpdates As Boolean
#End Region

#Region "Main Form Methods"
    Private Sub MainFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            'check that everything is okay before talking to the web service
            If Not WebServicesAvailableAndLicenseValid() Then
                MessageBox.Show("Cannot access web services or license has expired - Check debug messages for more information", "LanraLor Web Service Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Windows.Forms.Application.Exit()
                Return
            End If

            'get zone info from the web service
            zoneList = ws.GetAllZonesInfo
            ' Items are added in zoneList order; every handler finds its zone by
            ' ZoneCB.SelectedIndex, so the two must stay aligned.
            For i As Integer = 0 To zoneList.Count() - 1
                ZoneCB.Items.Add(zoneList(i).Name)
            Next i

            'get source info from the web service
            sourceList = ws.GetAllSourcesInfo
            ' Items are added in sourceList order, so a combo box position matches a sourceList
            ' position.
            For i As Integer = 0 To sourceList.Count() - 1
                SourceCB.Items.Add(sourceList(i).Name)
            Next i

            'get the system info for volume min, max and increment
            sysInfo = ws.GetSystemInfo
            If Not sysInfo Is Nothing Then
                VolumeUD.Minimum = sysInfo.VolumeSettings.Minimum
                VolumeUD.Maximum = sysInfo.VolumeSettings.Maximum
                VolumeUD.Value = sysInfo.VolumeSettings.Minimum
                VolumeUD.Increment = sysInfo.VolumeSettings.Increment
            Else
                Throw New Exception("Call to GetSystemInfo() failed")
            End If

            'select first zone
            ZoneCB.SelectedIndex = 0
            UpdateDisplayForZone()

            '...even though all the zone and source info is downloaded, this client could also poll here periodically to keep the info up to date with LanraLor
            'apparently it is up to the web clients to know when that should be done - in our case we only update on user input

        Catch ex As Exception
            ' Any failure during load is only logged, and the form stays open with whatever was
            ' filled in before the failure.
            Debug.WriteLine("MainFrm_Load() Error: " & ex.Message)
        End Try
    End Sub

    Private Sub RefreshZoneInfo()
        'get the zone info from the web service
        Try
            ' If the call fails, zoneList keeps the previous array.
            zoneList = ws.GetAllZonesInfo
        Catch ex As Exception
            Debug.WriteLine("RefreshZoneInfo() Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ignoreUpdates stays true while the controls are filled so their change handlers do not send
    ''' the displayed values back to the service.
    ''' </summary>
    Private Sub UpdateDisplayForZone()
        'update the display for the selected zone
        ignoreUpdates = True
        With zoneList(ZoneCB.SelectedIndex)
            ' The source ID is used directly as the combo box index, so the source with ID n must
            ' sit at position n in sourceList.
            SourceCB.SelectedIndex = .SourceID
            PowerCB.Checked = .Power
            ' Zone IDs of 1000 and above are shown as zone groups.
            If .ZoneID < 1000 Then
                ZoneGroupCB.Checked = False
            Else
                ZoneGroupCB.Checked = True
            End If
            VolumeUD.Value = .Volume
            NameTB.Text = .Name
        End With
        ignoreUpdates = False
    End Sub

    Private Sub ZoneCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneCB.SelectedIndexChanged
        'update the form for the new zone
        UpdateDisplayForZone()
    End Sub
#End Region

#Region "Things you need to know:"
    ' - LanraLor may not be initialized when you first connect
    '   - you need to poll for ApplicationInfo.InitComplete being true before you go any further

    Public Function WebServicesAvailableAndLicenseValid() As Boolean
        ' An exception from any poll leaves the loop at once and returns False without further
        ' retries.
        Try
            'poll for ApplicationInfo.InitComplete == True
            For i As Integer = 0 To MAX_WAIT_TILL_LANRALOR_INIT
                appInfo = ws.GetApplicationInfo()

                If Not appInfo Is Nothing Then
                    If (appInfo.InitComplete) Then
                        If (appInfo.LicenseValid = False) Then
                            Debug.WriteLine("WebServicesAvailable() Error: License has expired")
                        End If
                        ' The first reply with InitComplete ends polling, whether the license is
                        ' valid or not.
                        Return appInfo.LicenseValid
                    End If
                End If

                '...initialization is in progress
                System.Threading.Thread.Sleep(1000)
            Next

        Catch ex As Exception
            Debug.WriteLine("WebServicesAvailable() Error: " & ex.Message)
        End Try

        'There was a problem -- assume the webservice is not available
        Return False
    End Function
#End Region

#Region "Handling Changes to the Zone(s)"
    Private Sub PowerCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerCB.CheckedChanged
        'user has toggled power state for the zone
        Try
            If Not ignoreUpdates Then
                ws.SetZonePower(zoneList(ZoneCB.SelectedIndex).ZoneID, PowerCB.Checked)
                ' Only zoneList is refreshed here; the controls are updated the next time a zone
                ' is selected.
                RefreshZoneInfo()
            End If
        Catch ex As Exception
            Debug.WriteLine("PowerCB_CheckedChanged() Error: " & ex.Message)
        End Try
    End Sub

    Private Sub NameTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameTB.TextChanged
        'user has typed a new name in the name field
        Try
            If Not ignoreUpdates Then
                'have a name and user hasn't just deleted it all
                If (Not String.IsNullOrEmpty(NameTB.Text)) AndAlso (NameTB.Text.Length > 0) Then
                    ws.SetZoneName(zoneList(ZoneCB.SelectedIndex).ZoneID, NameTB.Text)
                    RefreshZoneInfo()
                Else
                    ' The stored name is restored under ignoreUpdates so that this assignment does
                    ' not re-enter the handler.
                    ignoreUpdates = True
                    NameTB.Text = zoneList(ZoneCB.SelectedIndex).Name
                    ignoreUpdates = False
                End If
            End If
        Catch ex As Exception
            Debug.WriteLine("NameTB_TextChanged() Error: " & ex.Message)
        End Try
    End Sub

    Private Sub VolumeUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeUD.ValueChanged
        'user has changed the volume
        Try
            If Not ignoreUpdates Then
                ws.SetZoneVolume(zoneList(ZoneCB.SelectedIndex).ZoneID, Convert.ToInt32(VolumeUD.Value))
                RefreshZoneInfo()
            End If
        Catch ex As Exception
            Debug.WriteLine("VolumeUD_ValueChanged() Error: " & ex.Message)
        End Try
    End Sub

    Private Sub SourceCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceCB.SelectedIndexChanged
        'user has changed the selected source
        Try
            If Not ignoreUpdates Then
                'This is saying set the zone to source value of the selected combo box item 
                ws.SetZoneSource(zoneList(ZoneCB.SelectedIndex).ZoneID, SourceCB.SelectedIndex)
                RefreshZoneInfo()
            End If
        Catch ex As Exception
            Debug.WriteLine("SourceCB_SelectedIndexChanged() Error: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Exit"
    Private Sub ExitCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitCmd.Click
        Windows.Forms.Application.Exit()
    End Sub
#End Region

End Class
