' Prints what the query service holds, one line per item: persons, keys, cylinders, remote
' programming devices and access profiles, with the audit trail entries within the interval given
' on the command line. The endpoint is the library's default, from its settings.
Module Program

    Sub Main(ByVal args() As String)
        ' The listing needs both interval bounds, so with fewer than two arguments it prints the
        ' usage line and ends without calling the service.
        If args.Length < 2 Then
            Console.WriteLine("Usage: QueryExample.exe <from> <to>   (ISO 8601 dates, such as 2026-11-01 2026-11-30)")
            Return
        End If
        Dim interval As New AbloyService.QueryService.dateInterval() With {.from = args(0), .[to] = args(1)}
        Dim service As New QueryServiceV2()
        Try
            ' If(..., {}) turns a Nothing array into an empty one, so the loop runs zero times
            ' instead of throwing.
            For Each person In If(service.getPersons(), {})
                ' The list item gives only the identity used here. Each person costs one more call
                ' for its details, including the tags.
                Dim details = service.getPersonDetails(person.identity)
                Console.WriteLine("Person {0}: {1} {2}, tags: {3}", details.identity, details.firstName, details.surname, TagNames(details.tags))
                For Each key In If(service.getKeysForPerson(person.identity), {})
                    Console.WriteLine("  holds key {0} {1}", key.identity, key.name)
                Next
                For Each profile In If(service.getAccessProfilesForPerson(person.identity), {})
                    Console.WriteLine("  has access profile {0} {1}", profile.identity, profile.name)
                Next
            Next
            For Each key In If(service.getKeys(), {})
                Dim details = service.getKeyDetails(key.identity)
                Console.WriteLine("Key {0} {1} ({2}): {3}, {4}, validity {5} {6} {7}", details.identity, details.name, details.marking, details.whereAt, details.operationalStatus, details.validity.type, details.validity.from, details.validity.to)
                ' An unknown identity comes back as a SoapException. The Catch below then ends the
                ' whole listing, not just this key.
                PrintTrail(service.getKeyAuditTrail(key.identity, interval))
            Next
            For Each cylinder In If(service.getCylinders(), {})
                Dim details = service.getCylinderDetails(cylinder.identity)
                Console.WriteLine("Cylinder {0} {1} ({2}), tags: {3}", details.identity, details.name, details.marking, TagNames(details.tags))
                PrintTrail(service.getCylinderPlugAuditTrail(cylinder.identity, interval))
            Next
            For Each device In If(service.getRemotePDs(), {})
                Dim details = service.getRemotePdDetails(device.identity)
                Console.WriteLine("Remote PD {0} {1} ({2}): firmware {3}, online {4}", details.identity, details.name, details.type, details.firmwareVersion, details.online)
            Next
            For Each profile In If(service.getAccessProfiles(), {})
                Console.WriteLine("Access profile {0} {1}: {2}", profile.identity, profile.name, profile.description)
            Next
            ' This keeps Main from returning before the asynchronous callback has run. The handler
            ' sets it on both the success and the error path.
            Dim done As New ManualResetEvent(False)
            ' The handler is attached before getPersonsAsync starts. An asynchronous fault arrives
            ' in e.Error rather than being thrown, so the Catch below never sees it.
            AddHandler service.getPersonsCompleted, Sub(sender, e)
                                                        If e.Error Is Nothing Then
                                                            ' e.Result is read only when Error is Nothing,
                                                            ' because reading it on a faulted call throws
                                                            ' TargetInvocationException.
                                                            Console.WriteLine("Persons (async): " & String.Join(", ", If(e.Result, {}).Select(Function(p) p.firstName & " " & p.surname)))
                                                        Else
                                                            Console.WriteLine("Service error: " & e.Error.Message)
                                                        End If
                                                        done.Set()
                                                    End Sub
            service.getPersonsAsync()
            done.WaitOne()
        Catch ex As SoapException
            Console.WriteLine("Service error: " & ex.Message)
        End Try
    End Sub

    Private Function TagNames(ByVal tags As tags) As String
        ' A Nothing tags object or tag array both give an empty string.
        Return String.Join(", ", If(tags?.tag, {}).Select(Function(t) t.name))
    End Function

    Private Sub PrintTrail(ByVal trail As auditTrail)
        ' Items is Nothing when no entry falls in the interval.
        For Each entry In If(trail.Items, {})
            ' Any entry that is not a normal entry is converted to a foreign one, the only other
            ' kind handled here.
            If TypeOf entry Is normalAuditTrailEntry Then
                Dim normal As normalAuditTrailEntry = entry
                Console.WriteLine("  {0} normal {1}: {2} {3} ({4}) {5}", normal.creationDate, normal.entryIdentity, normal.commandCode, normal.name, normal.marking, normal.resultCode)
            Else
                Dim foreign As foreignAuditTrailEntry = entry
                Console.WriteLine("  {0} foreign {1}: {2}, MKS {3}, uid {4}", foreign.creationDate, foreign.entryIdentity, foreign.company, foreign.mks, foreign.uid)
            End If
        Next
    End Sub
End Module
