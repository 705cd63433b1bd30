' The tests share one process; the setting that EndpointTests changes is read by every New MR().
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the stand-in of the MR service in the tests' own process, on a free port of this
''' machine, and hands out clients pointed at it.
''' </summary>
Public Class StandInFixture
    Implements IDisposable

    Private ReadOnly service As New MRStandIn.StandIn()
    Private ReadOnly address As String

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        address = "http://localhost:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/MR.asmx"
        probe.Stop()
        service.Start(address)
    End Sub

    Public Function Client() As MR
        Dim mr As New MR()
        mr.Url = address
        Return mr
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        service.Stop()
    End Sub
End Class

<CollectionDefinition("stand-in")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandInFixture)
End Class
