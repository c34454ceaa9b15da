' Stand-in for the audio system's web service: a plain replacement of the server that commands
' amplifiers and tuners, which can't be had here. It serves the 2009/07 and the 2009/10
' contracts over BasicHttpBinding on the addresses of its App.config, from a system held in
' memory and loaded from system.xml. Its licence state is always refused.

Public Module Program

    ''' <summary>
    ''' Opens a host for each contract on the service, at the addresses that the appSettings
    ''' SystemSvc200907 and SystemSvc200910 of this process's configuration give.
    ''' </summary>
    Public Function Host(ByVal service As SystemService) As ServiceHost()
        Return {Open(service, GetType(ISystemSvc), "SystemSvc200907"),
                Open(New SystemService200910(service), GetType(RenlaLia.ISystemSvc), "SystemSvc200910")}
    End Function

    Private Function Open(ByVal service As Object, ByVal contract As Type, ByVal setting As String) As ServiceHost
        Dim serviceHost As New ServiceHost(service)
        Dim address = Configuration.ConfigurationManager.AppSettings(setting)
        serviceHost.AddServiceEndpoint(contract, New BasicHttpBinding(), address)
        serviceHost.Open()
        Console.WriteLine("Listening at " & address)
        Return serviceHost
    End Function

    Public Sub Main()
        Dim service As New SystemService()
        Host(service)
        service.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "system.xml"))
        Console.WriteLine("Ready. Stop with Ctrl+C.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
