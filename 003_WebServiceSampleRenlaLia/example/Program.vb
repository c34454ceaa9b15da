''' <summary>
''' Example of the 2009/10 client library: prints the service's application info, zones and
''' sources, then sets the volume of the zone given on the command line and prints that zone
''' again. Usage: RenlaLiaExample.exe ZoneID Volume
''' </summary>
Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length <> 2 Then
            Console.WriteLine("Usage: RenlaLiaExample.exe ZoneID Volume")
            Return 2
        End If
        Dim ws As New SystemSvcClient()
        Dim info = ws.GetApplicationInfo()
        Console.WriteLine("Application: version {0}, web services {1}, start-up {2} ({3}%), complete {4}, licence valid {5}",
                          info.LanraLorVersion, info.WebServicesVersion, info.InitPhase, info.InitProgress, info.InitComplete, info.LicenseValid)
        For Each zone In ws.GetAllZonesInfo()
            PrintZone(zone)
        Next
        For Each source In ws.GetAllSourcesInfo()
            Console.WriteLine("Source {0}: {1}{2}", source.SourceID, source.Name, If(source.Hidden, " (hidden)", ""))
        Next
        Dim zoneID = CInt(args(0))
        ws.SetZoneVolume(zoneID, CInt(args(1)))
        Console.WriteLine("Volume set.")
        PrintZone(ws.GetZoneInfo(zoneID))
        ws.Close()
        Return 0
    End Function

    Sub PrintZone(ByVal zone As ZoneInfo)
        Console.WriteLine("Zone {0}: {1}, power {2}, volume {3}, source {4}", zone.ZoneID, zone.Name, If(zone.Power, "on", "off"), zone.Volume, zone.SourceID)
    End Sub
End Module
