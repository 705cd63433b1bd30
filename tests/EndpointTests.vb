''' <summary>
''' Job 1: the constructor takes the endpoint from the setting, and the Url and
''' UseDefaultCredentials setters decide together when default credentials apply.
''' </summary>
Public Class EndpointTests

    Private Const Remote As String = "http://remote.example/MR.asmx"

    <Fact>
    Public Sub LocalEndpointFromSettingTurnsCredentialsOnUntilUrlLeavesTheMachine()
        Dim client As New MR()
        ' With the setting unchanged, the address is a localhost one on port 8731, and default
        ' credentials start on.
        Assert.Equal("http://localhost:8731/MR.asmx", client.Url)
        Assert.True(client.UseDefaultCredentials)
        client.Url = "http://localhost:9000/MR.asmx"
        Assert.True(client.UseDefaultCredentials)
        client.Url = Remote
        Assert.False(client.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub CallersChoiceSurvivesAMove()
        Dim client As New MR()
        client.UseDefaultCredentials = True
        client.Url = Remote
        Assert.True(client.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub LocalAddressBelowPort1024DoesNotCount()
        ' Without a port, http means port 80, so this local address gets no default credentials.
        WithSetting("http://localhost/MR.asmx",
            Sub()
                Dim client As New MR()
                Assert.False(client.UseDefaultCredentials)
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoteStartingEndpointIsNeverTouched()
        WithSetting(Remote,
            Sub()
                Dim client As New MR()
                Assert.False(client.UseDefaultCredentials)
                ' When the client starts on a remote address, moving it to a local one leaves
                ' credentials off.
                client.Url = "http://localhost:8731/MR.asmx"
                Assert.False(client.UseDefaultCredentials)
            End Sub)
    End Sub

    ''' <summary>
    ''' WithSetting changes the named entry of the shared settings object for the whole process and
    ''' puts the saved value back in Finally, so later tests see the original value even when body
    ''' fails.
    ''' </summary>
    Private Shared Sub WithSetting(url As String, body As Action)
        Dim settings = MRSimulatoreMondiali2010.MRWinforlife.My.MySettings.Default
        Dim saved As Object = settings("MRSimulatoreMondiali2010_MRWinforlife_MR")
        settings("MRSimulatoreMondiali2010_MRWinforlife_MR") = url
        Try
            body()
        Finally
            settings("MRSimulatoreMondiali2010_MRWinforlife_MR") = saved
        End Try
    End Sub
End Class
