' Starts the stand-in query server on a port of the tests' own, with the sample data.
Public Class StandInServer
    Implements IDisposable

    ''' <summary>
    ''' Port 8097 differs from the 8089 default, so a running QueryServer.exe does not collide with
    ''' the tests.
    ''' </summary>
    Public Const Url As String = "http://localhost:8097/query/v2"

    ''' <summary>
    ''' HttpListener prefixes must end with a slash, hence the appended "/". The assertions below
    ''' depend on the contents of the sample-data.xml copied beside the test assembly.
    ''' </summary>
    Private ReadOnly server As New StandIn.QueryServer(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample-data.xml"), Url & "/")

    Public Sub New()
        server.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Stop()
    End Sub
End Class

''' <summary>
''' xUnit builds one StandInServer for the whole class but a new OperationTests for each test. Each
''' test therefore gets a fresh service, so the Url change in the cancel test stays in that test.
''' </summary>
Public Class OperationTests
    Implements IClassFixture(Of StandInServer)

    Private ReadOnly service As New QueryServiceV2() With {.Url = StandInServer.Url}

    Private Shared Function Interval(ByVal from As String, ByVal [to] As String) As AbloyService.QueryService.dateInterval
        Return New AbloyService.QueryService.dateInterval() With {.from = from, .[to] = [to]}
    End Function

    <Fact>
    Public Sub GetPersons()
        Dim persons = service.getPersons()
        Assert.Equal({"P-1001 Anna Lindqvist", "P-1002 Jonas Berg"}, persons.Select(Function(p) p.identity & " " & p.firstName & " " & p.surname))
        Assert.Equal("tags", persons(0).Any.Single().Name)
    End Sub

    <Fact>
    Public Sub GetPersonDetails()
        Dim person = service.getPersonDetails("P-1002")
        Assert.Equal("Jonas Berg", person.firstName & " " & person.surname)
        Assert.False(person.deleted)
        Assert.Equal({"contractor", "night shift"}, person.tags.tag.Select(Function(t) t.name))
    End Sub

    <Fact>
    Public Sub GetCylinders()
        Dim cylinders = service.getCylinders()
        Assert.Equal({"C-3001 Main entrance D-100", "C-3002 Server room D-214"}, cylinders.Select(Function(c) c.identity & " " & c.name & " " & c.marking))
        Assert.All(cylinders, Sub(c) Assert.Equal(elementType.CYLINDER, c.type))
    End Sub

    <Fact>
    Public Sub GetCylinderDetails()
        Dim cylinder = service.getCylinderDetails("C-3002")
        Assert.Equal("Server room", cylinder.name)
        Assert.Equal(elementType.CYLINDER, cylinder.type)
        Assert.Equal("restricted", cylinder.tags.tag.Single().name)
    End Sub

    <Fact>
    Public Sub GetRemotePDs()
        Dim devices = service.getRemotePDs()
        Assert.Equal({"R-4001 WALL", "R-4002 MOBILE"}, devices.Select(Function(d) d.identity & " " & d.type.ToString()))
    End Sub

    <Fact>
    Public Sub GetRemotePdDetails()
        Dim device = service.getRemotePdDetails("R-4001")
        Assert.Equal("Reception wall unit", device.name)
        Assert.Equal(PdType.WALL, device.type)
        Assert.Equal("3.2.1", device.firmwareVersion)
        ' onlineSpecified is true only when the element was present. Checking it together with
        ' online tells "false" apart from "absent".
        Assert.True(device.onlineSpecified AndAlso device.online)
        Assert.True(device.updaterModeSpecified)
        Assert.False(device.updaterMode)
    End Sub

    <Fact>
    Public Sub GetKeys()
        Dim keys = service.getKeys()
        Assert.Equal({"K-2001", "K-2002", "K-2003"}, keys.Select(Function(k) k.identity))
        Assert.Equal("Server room key", keys(1).name)
        ' The summary type has no keyHolderIdentity member, so that element is found among the
        ' unmapped ones in Any.
        Assert.Equal("P-1002", keys(1).Any.Single(Function(e) e.Name = "keyHolderIdentity").InnerText)
    End Sub

    <Fact>
    Public Sub GetKeysForPerson()
        Dim keys = service.getKeysForPerson("P-1001")
        Assert.Equal("K-2001 Main entrance key", keys.Single().identity & " " & keys.Single().name)
    End Sub

    <Fact>
    Public Sub GetKeyDetails()
        Dim key = service.getKeyDetails("K-2001")
        Assert.Equal("P-1001", key.keyHolderIdentity)
        Assert.Equal(whereAt.HANDED_OUT, key.whereAt)
        Assert.Equal(operationalStatus.OPERATIONAL, key.operationalStatus)
        Assert.Equal(keyValidityType.REVALIDATION, key.validity.type)
        Assert.Equal(1440, key.validity.revalidationConfig.intervalInMinutes)
        Assert.Equal(keyUpdateType.ACCESS, key.pendingUpdates.update.Single().keyUpdateType)
        Assert.True(key.remoteEnabled)
    End Sub

    <Fact>
    Public Sub GetCylinderPlugAuditTrail()
        Dim trail = service.getCylinderPlugAuditTrail("C-3001", Interval("2026-11-01", "2026-11-30"))
        Dim entries = trail.Items.Cast(Of normalAuditTrailEntry)().ToArray()
        Assert.Equal({"E-11", "E-12"}, entries.Select(Function(e) e.entryIdentity))
        Assert.Equal({"OPEN", "CLOSE"}, entries.Select(Function(e) e.commandCode.ToString()))
        Assert.Equal(resultCode.KEY_REMOVED, entries(1).resultCode)
        Assert.Equal(elementType.KEY, entries(1).elementType)
    End Sub

    <Fact>
    Public Sub GetKeyAuditTrailIncludesBothEndsOfTheInterval()
        ' The entries sit exactly on the bounds. The >= and <= comparisons include equality, so
        ' both are returned.
        Dim trail = service.getKeyAuditTrail("K-2001", Interval("2026-11-02T08:01:00Z", "2026-11-15T12:30:00Z"))
        Assert.Equal(2, trail.Items.Length)
        Assert.Equal(resultCode.ACCESS_GRANTED, CType(trail.Items(0), normalAuditTrailEntry).resultCode)
        Dim foreign = CType(trail.Items(1), foreignAuditTrailEntry)
        Assert.Equal("E-2 Partner Locks MKS-77 3 12 4051", String.Join(" ", foreign.entryIdentity, foreign.company, foreign.mks, foreign.fCode, foreign.group, foreign.uid))
        ' Date-only bounds give the same two entries: "2026-11-02" sorts before
        ' "2026-11-02T08:01:00Z", and the upper bound is matched on its 10-character prefix.
        Assert.Equal(2, service.getKeyAuditTrail("K-2001", Interval("2026-11-02", "2026-11-15")).Items.Length)
    End Sub

    <Fact>
    Public Sub GetAccessProfiles()
        Dim profiles = service.getAccessProfiles()
        Assert.Equal({"AP-5001 Office hours", "AP-5002 Server room"}, profiles.Select(Function(p) p.identity & " " & p.name))
        Assert.Equal("Server room at all times", profiles(1).description)
    End Sub

    <Fact>
    Public Sub GetAccessProfilesForPerson()
        Assert.Equal("AP-5001", service.getAccessProfilesForPerson("P-1001").Single().identity)
        ' A profile matches if any of its personIdentity children equals the identity, which is
        ' why AP-5001 appears for both persons.
        Assert.Equal({"AP-5001", "AP-5002"}, service.getAccessProfilesForPerson("P-1002").Select(Function(p) p.identity))
    End Sub

    <Fact>
    Public Sub AuditTrailIntervalWithoutEntriesGivesNoEntries()
        Dim trail = service.getKeyAuditTrail("K-2001", Interval("2025-01-01", "2025-12-31"))
        Assert.Null(trail.Items)
    End Sub

    <Fact>
    Public Sub UnknownIdentityIsASoapException()
        Dim fault = Assert.Throws(Of SoapException)(Sub() service.getCylinderDetails("C-9999"))
        Assert.Contains("C-9999", fault.Message)
        ' An identity with no audit trail faults the same way.
        Assert.Throws(Of SoapException)(Sub() service.getKeyAuditTrail("K-9999", Interval("2026-01-01", "2026-12-31")))
    End Sub

    <Fact>
    Public Sub AsyncCallRaisesCompletedWithResultAndUserState()
        Dim state As New Object()
        Dim args As getPersonsCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        AddHandler service.getPersonsCompleted, Sub(sender, e)
                                                     args = e
                                                     done.Set()
                                                 End Sub
        service.getPersonsAsync(state)
        ' The 10-second timeout makes a lost completion fail the test instead of hanging it.
        Assert.True(done.WaitOne(10000))
        Assert.Same(state, args.UserState)
        Assert.Null(args.Error)
        Assert.Equal({"Anna", "Jonas"}, args.Result.Select(Function(p) p.firstName))
    End Sub

    <Fact>
    Public Sub FaultedAsyncCallRaisesCompletedWithError()
        Dim args As getKeyDetailsCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        AddHandler service.getKeyDetailsCompleted, Sub(sender, e)
                                                        args = e
                                                        done.Set()
                                                    End Sub
        service.getKeyDetailsAsync("K-9999")
        Assert.True(done.WaitOne(10000))
        Assert.IsType(Of SoapException)(args.Error)
        Assert.Contains("K-9999", args.Error.Message)
        ' Reading Result on faulted event args throws TargetInvocationException, which wraps the
        ' error.
        Assert.Throws(Of Reflection.TargetInvocationException)(Function() args.Result)
    End Sub

    <Fact>
    Public Sub CancelAsyncCancelsThePendingCallWithThatUserState()
        ' A listener that accepts connections and never answers keeps the call pending.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        ' Port 0 lets the system pick a free port, which LocalEndpoint then reports. Only this
        ' test's service instance is redirected.
        service.Url = "http://localhost:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/query/v2"
        Dim state As New Object()
        Dim args As getRemotePDsCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        AddHandler service.getRemotePDsCompleted, Sub(sender, e)
                                                       args = e
                                                       done.Set()
                                                   End Sub
        service.getRemotePDsAsync(state)
        ' The pending call is cancelled by passing the same user-state object it was started with.
        service.CancelAsync(state)
        Assert.True(done.WaitOne(10000))
        ' Cancellation still raises the completed event, marked Cancelled and carrying the
        ' original state.
        Assert.True(args.Cancelled)
        Assert.Same(state, args.UserState)
        silent.Stop()
    End Sub
End Class
