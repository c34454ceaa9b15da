''' <summary>
''' The stand-in of the audio system's web service, hosted in the test's process on the
''' addresses of the test project's App.config, for one test.
''' </summary>
Public NotInheritable Class HostedStandIn
    Implements IDisposable

    Public Shared ReadOnly DataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestSystem.xml")

    Public ReadOnly Service As New SystemService()
    Private ReadOnly hosts As ServiceHost()

    ''' <summary>Hosts the stand-in; with load, it has also finished its start-up from TestSystem.xml.</summary>
    Public Sub New(Optional ByVal load As Boolean = True)
        hosts = Program.Host(Service)
        If load Then Service.Load(DataFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each serviceHost In hosts
            serviceHost.Close()
        Next
    End Sub
End Class
