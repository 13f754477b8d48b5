Public Class Service1Tests
    Implements IDisposable

    ''' <summary>
    ''' Settings key that the constructor and the first test overwrite; each new Service1 reads its
    ''' Url from this key.
    ''' </summary>
    Private Const Setting As String = "bVirtualKeyLib_com_caldebex_www_Service1"

    ' Each operation, the values it sends and the stand-in's answer to them.
    Private Shared ReadOnly Calls As Object()() = {
        New Object() {"pwdChk", "refused pwdChk srt=K1", "K1"},
        New Object() {"pwdChkSt", "refused pwdChkSt srt=K1", "K1"},
        New Object() {"pwdReg", "refused pwdReg keyCode=K1 psw=pw lnr=L7", "K1", "pw", "L7"},
        New Object() {"pwdRegSt", "refused pwdRegSt keyCode=K1 lnr=L7", "K1", "L7"},
        New Object() {"unRegisterPwd", "refused unRegisterPwd srt=S1", "S1"},
        New Object() {"unRegisterPwdSt", "refused unRegisterPwdSt srt=S1", "S1"},
        New Object() {"pwdUpdPwd", "refused pwdUpdPwd srt=S1 lnr=L7", "S1", "L7"},
        New Object() {"pwdUpdPwdSt", "refused pwdUpdPwdSt srt=S1 lnr=L7", "S1", "L7"},
        New Object() {"getlnr", "refused getlnr srt=S1", "S1"},
        New Object() {"getlnrSt", "refused getlnrSt srt=S1", "S1"},
        New Object() {"unRegKey", "refused unRegKey srt=S1 psw=pw", "S1", "pw"},
        New Object() {"unRegKeySt", "refused unRegKeySt srt=S1 psw=pw", "S1", "pw"},
        New Object() {"getVersion", LicenceServer.Version},
        New Object() {"getVersionSt", LicenceServer.Version},
        New Object() {"getVerEP", LicenceServer.Version},
        New Object() {"getExpirationDate", "refused getExpirationDate clActivationCode=A1", "A1"},
        New Object() {"getExpirationDateSt", "refused getExpirationDateSt clActivationCode=A1", "A1"},
        New Object() {"chkExpirySt", "refused chkExpirySt psd=P1", "P1"}}

    Private ReadOnly server As System.Net.HttpListener
    Private ReadOnly endpoint As String
    ''' <summary>
    ''' Completed events can be raised on another thread, so the handler queues them here and the
    ''' test thread takes them in order.
    ''' </summary>
    Private ReadOnly completions As New System.Collections.Concurrent.BlockingCollection(Of System.ComponentModel.AsyncCompletedEventArgs)

    Public Sub New()
        ' Binding port 0 lets the OS choose a free loopback port, which the probe reads and then
        ' releases for the listener to use.
        Dim port As Integer = FreePort()
        server = LicenceServer.Start("http://localhost:" & port & "/")
        ' The listener answers every path under its prefix, so the service path only has to match
        ' the setting.
        endpoint = "http://localhost:" & port & "/Service1.asmx"
        Global.My.MySettings.Default(Setting) = endpoint
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Close()
    End Sub

    Private Shared Function FreePort() As Integer
        Dim probe As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, System.Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Private Sub OnCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        completions.Add(e)
    End Sub

    Private Function NextCompletion() As System.ComponentModel.AsyncCompletedEventArgs
        Dim e As System.ComponentModel.AsyncCompletedEventArgs = Nothing
        ' Waits up to 20000 ms for one event and fails the test if none arrives.
        Assert.True(completions.TryTake(e, 20000), "no Completed event")
        Return e
    End Function

    <Fact>
    Public Sub EndpointAndCredentialsComeFromTheSetting()
        Dim service As New Service1()
        Assert.Equal(endpoint, service.Url)
        Assert.True(service.UseDefaultCredentials)
        For Each other As String In {"http://localhost:1023/Service1.asmx", "http://keys.example:8086/Service1.asmx"}
            Global.My.MySettings.Default(Setting) = other
            service = New Service1()
            Assert.Equal(other, service.Url)
            Assert.False(service.UseDefaultCredentials, other)
        Next
    End Sub

    <Fact>
    Public Sub MovingTheEndpointClearsOnlyImplicitCredentials()
        Dim service As New Service1()
        service.Url = "http://keys.example:8086/Service1.asmx"
        Assert.False(service.UseDefaultCredentials)

        service = New Service1()
        service.UseDefaultCredentials = True
        service.Url = "http://keys.example:8086/Service1.asmx"
        Assert.True(service.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub EachOperationSendsItsActionAndParameters()
        Dim service As New Service1()
        For Each c As Object() In Calls
            Assert.Equal(c(1), CallByName(service, c(0), CallType.Method, c.Skip(2).ToArray()))
        Next
    End Sub

    <Fact>
    Public Sub EachBackgroundCallRaisesItsCompletedEvent()
        Dim service As New Service1()
        For Each c As Object() In Calls
            Dim completed As System.Reflection.EventInfo = GetType(Service1).GetEvent(c(0) & "Completed")
            ' Each Completed event has its own handler type, so a delegate of that type is built
            ' around OnCompleted. This works because every event's args derive from
            ' AsyncCompletedEventArgs.
            completed.AddEventHandler(service, [Delegate].CreateDelegate(completed.EventHandlerType, Me, New Action(Of Object, System.ComponentModel.AsyncCompletedEventArgs)(AddressOf OnCompleted).Method))
            Dim state As New Object()
            ' A fresh state object goes last; it must come back as UserState so each completion
            ' can be tied to its call.
            CallByName(service, c(0) & "Async", CallType.Method, c.Skip(2).Concat({state}).ToArray())
            Dim e As Object = NextCompletion()
            Assert.Same(state, e.UserState)
            Assert.Equal(c(1), e.Result)
        Next
    End Sub

    <Fact>
    Public Sub CancelAsyncEndsAPendingCallAsCancelled()
        ' Started but never accepted from, this socket takes the connection but never replies, so
        ' the call stays pending until it is cancelled.
        Dim silent As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        silent.Start()
        Try
            Dim service As New Service1()
            service.Url = "http://localhost:" & CType(silent.LocalEndpoint, System.Net.IPEndPoint).Port & "/Service1.asmx"
            AddHandler service.pwdChkCompleted, AddressOf OnCompleted
            Dim state As New Object()
            service.pwdChkAsync("K1", state)
            ' The cancel is matched by the same state object that was passed to pwdChkAsync.
            service.CancelAsync(state)
            Dim e As pwdChkCompletedEventArgs = NextCompletion()
            Assert.True(e.Cancelled)
            Assert.Same(state, e.UserState)
            ' Reading Result from a cancelled completion has to throw instead of returning a
            ' value.
            Assert.ThrowsAny(Of Exception)(Function() e.Result)
        Finally
            silent.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub FailuresReachTheCaller()
        Dim service As New Service1()
        ' The port was just released, so nothing listens there and the connection fails. The
        ' WebException must surface both as a throw and as the completion's Error.
        service.Url = "http://localhost:" & FreePort() & "/Service1.asmx"
        Assert.Throws(Of System.Net.WebException)(Function() service.getlnr("S1"))
        AddHandler service.getlnrCompleted, AddressOf OnCompleted
        service.getlnrAsync("S1", Nothing)
        Assert.IsType(Of System.Net.WebException)(NextCompletion().Error)
    End Sub
End Class
