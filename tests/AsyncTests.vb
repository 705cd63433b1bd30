''' <summary>Jobs 15 and 16: asynchronous calls and their events, and faults.</summary>
<Collection("stand-in")>
Public Class AsyncTests
    Private ReadOnly mr As MR

    Public Sub New(ByVal fixture As StandInFixture)
        mr = fixture.Client()
    End Sub

    ''' <summary>Starts a call and waits for the event that its handler records.</summary>
    Private Shared Function Completed(Of T As ComponentModel.AsyncCompletedEventArgs)(ByVal start As Action(Of Action(Of T))) As T
        ' Completed registers the handler through start, then blocks this thread until the handler
        ' sets done; received is written on the thread that raises the event and read only after
        ' WaitOne returns.
        Dim received As T = Nothing
        Dim done As New Threading.ManualResetEvent(False)
        start(Sub(e)
                  received = e
                  done.Set()
              End Sub)
        ' The 10-second cap makes a missing event fail the test instead of hanging the run.
        Assert.True(done.WaitOne(10000), "no Completed event")
        Return received
    End Function

    <Fact>
    Public Sub AsyncCallRaisesItsEventWithTheResultAndUserState()
        Dim state As New Object()
        Dim e = Completed(Of CheckSoftwareCompletedEventArgs)(
            Sub(record)
                AddHandler mr.CheckSoftwareCompleted, Sub(sender, args) record(args)
                mr.CheckSoftwareAsync("MR", "99.0", state)
            End Sub)
        Assert.Null(e.Error)
        Assert.Same(state, e.UserState)
        Assert.Equal("OK", e.Result)
    End Sub

    <Fact>
    Public Sub OperationWithoutResultRaisesPlainCompletedEventArgs()
        Dim e = Completed(Of ComponentModel.AsyncCompletedEventArgs)(
            Sub(record)
                AddHandler mr.AggNowCompleted, Sub(sender, args) record(args)
                ' AggNow returns NoResult in StandIn, so the reply is an empty AggNowResponse with
                ' no Result element.
                mr.AggNowAsync("async news")
            End Sub)
        Assert.Null(e.Error)
        ' The check is on the exact type: a subclass carrying a result would fail it.
        Assert.Equal(GetType(ComponentModel.AsyncCompletedEventArgs), e.GetType())
        Assert.Equal("async news", mr.GetLastNews())
    End Sub

    <Fact>
    Public Sub FaultReachesTheHandlerAsErrorAndResultThrows()
        Dim e = Completed(Of CheckSoftwareCompletedEventArgs)(
            Sub(record)
                AddHandler mr.CheckSoftwareCompleted, Sub(sender, args) record(args)
                ' "not a version" makes Version.Parse throw inside Dispatch, so Answer replies
                ' with a soap:Fault and HTTP 500; the test expects that fault in e.Error as a
                ' SoapException.
                mr.CheckSoftwareAsync("MR", "not a version")
            End Sub)
        Assert.IsType(Of SoapException)(e.Error)
        Assert.ThrowsAny(Of Exception)(Function() e.Result)
    End Sub

    <Fact>
    Public Sub CancelAsyncWithTheUserStateCancelsAPendingCall()
        ' Port 0 lets the operating system pick a free port. Nothing ever accepts or answers on
        ' this listener, so a call sent there stays pending until it is cancelled.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        Try
            mr.Url = "http://localhost:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/MR.asmx"
            Dim state As New Object()
            Dim e = Completed(Of GetLastNewsCompletedEventArgs)(
                Sub(record)
                    AddHandler mr.GetLastNewsCompleted, Sub(sender, args) record(args)
                    mr.GetLastNewsAsync(state)
                    ' CancelAsync is given the same state object as the call, right after the call
                    ' starts and before any reply can arrive.
                    mr.CancelAsync(state)
                End Sub)
            Assert.True(e.Cancelled)
            Assert.Same(state, e.UserState)
        Finally
            ' The listener is stopped in Finally, so its port is freed even when an assertion
            ' fails.
            silent.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub FaultReachesABlockingCallerAsSoapException()
        ' The blocking call receives the same fault as the asynchronous one; its message comes
        ' from the faultstring, which StandIn fills with the exception's message.
        Dim fault = Assert.Throws(Of SoapException)(Function() mr.CheckSoftware("MR", "not a version"))
        Assert.False(String.IsNullOrEmpty(fault.Message))
    End Sub
End Class
