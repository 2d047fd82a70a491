' Drives one frmMain window, opened through Station with the saved callsign TRUCK2, and checks the
' rules its grids and queues keep. Lines are built with GenerateMessageLine and reach the window
' in one of two ways: directly through AddMessageQueue, or as text placed in InputText that the
' window's timer takes in. Results are then read back from the grid cells. Most tests first set
' the outgoing grid's MaxRows to 0, which clears the rows the window queued when it opened, so the
' counts only reflect lines the test added.
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports MT = iMessage.APRSlib2.MessageType

''' <summary>
''' The rules the jobs rest on: the outgoing queue, the receive buffer and the job grids.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' The packet destination is always ISERV, the source is the sending callsign, and the sequence
    ''' defaults to 0.
    ''' </summary>
    Private Shared Function Line(ByVal Type As MT, ByVal FromCall As String, ByVal ToCall As String, ByVal Text As String, Optional ByVal Seq As Object = 0) As String
        Return GenerateMessageLine(FromCall, "ISERV", Type, FromCall, ToCall, Text, Seq)
    End Function

    <Fact>
    Public Sub AddToOutgoingSkipsTheSameLineAndTheSameJobAndMarksAcknowledgements()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            f.AxvaOutgoingMessageQueue.MaxRows = 0
            Dim accept = Line(MT.JobAccept, "TRUCK2", "ISERV", "1797000000TRUCK")
            ' Adding the identical accept line twice must leave one row.
            f.AddMessageQueue(accept, 60, 100)
            f.AddMessageQueue(accept, 60, 100)
            f.AddMessageQueue(Line(MT.JobComplete, "TRUCK2", "ISERV", "1797000000TRUCK"), 60, 100)
            ' After these four adds, the expected types are just JobAccept and JobComplete, in
            ' that order; QueuedTypes leaves out acknowledgement and Null rows.
            f.AddMessageQueue(Line(MT.JobComplete, "TRUCK2", "ISERV", "1797000001TRUCK"), 60, 100)
            Assert.Equal("JobAccept,JobComplete", Station.QueuedTypes(f))
            f.AddMessageQueue(GenerateMessageLine("TRUCK2", "ISERV", MT.Ack, "TRUCK1", "TRUCK2", "ACK", "123456789012345"), 5, 100)
            ' Column 6 holds "ACK" only on the acknowledgement row, and is left empty on the two
            ' job rows.
            Assert.Equal({"", "", "ACK"}, Enumerable.Range(1, 3).Select(Function(r) Station.Cell(f.AxvaOutgoingMessageQueue, 6, r)))
            ' Columns 1, 2 and 4 of the acknowledgement row hold its message from, message to and
            ' sequence; Range(1, 4) without 3 yields 1, 2, 4.
            Assert.Equal({"TRUCK1", "TRUCK2", "123456789012345"}, Enumerable.Range(1, 4).Where(Function(c) c <> 3).Select(Function(c) Station.Cell(f.AxvaOutgoingMessageQueue, c, 3)))
        End Using
    End Sub

    <Fact>
    Public Sub TickSendsDueRowsAgainEverySendEveryAndAcknowledgementsOnce()
        ' A listener on loopback port 5001 takes the server's place, and Pump waits up to five
        ' seconds for the window to connect and for Button1 to show "Connected".
        Dim listener As New TcpListener(IPAddress.Loopback, 5001)
        listener.Start()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            Dim peer As Socket = Nothing
            Assert.True(Station.Pump(5, Function()
                                            If listener.Pending() Then peer = listener.AcceptSocket()
                                            Return peer IsNot Nothing AndAlso f.Button1.Text = "Connected"
                                        End Function))
            ' With Timer1 off, only the explicit tick calls below send anything.
            f.Timer1.Enabled = False
            Dim buffer(8191) As Byte
            ' Bytes the window sent on connecting are drained here, so the later Receive sees only
            ' what the ticks send.
            If peer.Available > 0 Then peer.Receive(buffer)
            Dim q = f.AxvaOutgoingMessageQueue
            q.MaxRows = 0
            Dim ack1 = GenerateMessageLine("TRUCK2", "ISERV", MT.Ack, "TRUCK1", "TRUCK2", "ACK", "111111111111111")
            Dim ack2 = GenerateMessageLine("TRUCK2", "ISERV", MT.Ack, "TRUCK1", "TRUCK2", "ACK", "222222222222222")
            Dim due = Line(MT.P2PMessage, "TRUCK2", "TRUCK1", "due")
            Dim later = Line(MT.P2PMessage, "TRUCK2", "TRUCK1", "later")
            f.AddMessageQueue(ack1, 5, 0)
            f.AddMessageQueue(ack2, 5, 0)
            f.AddMessageQueue(due, 30, 0)
            f.AddMessageQueue(later, 30, 60)
            ' Tick_Part3 is non-public, so it is called by reflection on this window with no
            ' arguments.
            Dim tick = Sub() GetType(frmMain).GetMethod("Tick_Part3", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
            tick()
            Assert.Equal("P2PMessage,P2PMessage", Station.QueuedTypes(f))
            ' After the first tick, row 1 holds the "due" line, and its next send time is about 30
            ' seconds ahead, matching its 30 argument.
            Assert.InRange(CDate(Station.Cell(q, 7, 1)), Now.AddSeconds(29), Now.AddSeconds(31))
            ' An immediate second tick must send nothing, since the next send time is still in the
            ' future.
            tick()
            Station.Cell(q, 7, 1)
            ' Selecting row 1, column 7, then setting Value moves the next send time one second
            ' into the past, so the third tick sends "due" again.
            q.Value = Now.AddSeconds(-1)
            tick()
            Threading.Thread.Sleep(300)
            Dim got = Text.Encoding.ASCII.GetString(buffer, 0, peer.Receive(buffer))
            ' Each acknowledgement is sent once and "due" twice, each followed by CRLF in this
            ' order; "later" (added with 60) is never sent.
            Assert.Equal(ack1 + vbCrLf + ack2 + vbCrLf + due + vbCrLf + due + vbCrLf, got)
            peer.Close()
        End Using
        listener.Stop()
    End Sub

    <Fact>
    Public Sub DeleteFromOutgoingListNeedsFromToAndIdToMatch()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            f.AxvaOutgoingMessageQueue.MaxRows = 0
            For Each row In {({"TRUCK1", "ISERV", "111111111111111"}), ({"TRUCK2", "TRUCK1", "111111111111111"}), ({"TRUCK2", "ISERV", "222222222222222"}), ({"TRUCK2", "ISERV", "111111111111111"})}
                f.AddMessageQueue(Line(MT.P2PMessage, row(0), row(1), "text", row(2)), 60, 100)
            Next
            ' Only the row whose to is ISERV, from is TRUCK2 and sequence is 111111111111111 goes;
            ' each survivor differs from it in exactly one of those three fields.
            f.DeleteFromOutgoingList("ISERV", "TRUCK2", "111111111111111")
            Assert.Equal({"TRUCK1ISERV111111111111111", "TRUCK2TRUCK1111111111111111", "TRUCK2ISERV222222222222222"}, Enumerable.Range(1, 3).Select(Function(r) Station.Cell(f.AxvaOutgoingMessageQueue, 1, r) + Station.Cell(f.AxvaOutgoingMessageQueue, 2, r) + Station.Cell(f.AxvaOutgoingMessageQueue, 4, r)))
            ' MaxRows drops to 3, so the matching row is removed rather than left blank.
            Assert.Equal(3, f.AxvaOutgoingMessageQueue.MaxRows)
        End Using
    End Sub

    <Fact>
    Public Sub BuildStringSplitsOnCrOrLfAndAnAcknowledgementOnlyDropsItsRow()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            Dim sent = Line(MT.P2PMessage, "TRUCK2", "TRUCK1", "hello", "333333333333333")
            f.AddMessageQueue(sent, 60, 100)
            Dim ack = GenerateMessageLine("ISERV", "TRUCK2", MT.Ack, "TRUCK2", "TRUCK1", "ACK", "333333333333333")
            Dim one = Station.Incoming(f, MT.UserAdd, "ISERV", "TRUCK2", "TRUCK5")
            Dim two = Station.Incoming(f, MT.UserAdd, "ISERV", "TRUCK2", "TRUCK6")
            ' The lines end in a lone CR, a lone LF and CRLF, and "U1" is a stray short line;
            ' "part" has no line end, so it must stay behind in the buffer.
            f.InputText.Text = one + vbCr + two + vbLf + "U1" + vbCrLf + ack + vbCrLf + "part"
            Assert.True(Station.Pump(5, Function() f.InputText.Text = "part"))
            ' The same UserAdd line arriving again must not add a third vehicle.
            f.InputText.Text = one + vbCrLf + "I"
            Assert.True(Station.Pump(5, Function() f.InputText.Text = "I"))
            Assert.Equal({"TRUCK5", "TRUCK6"}, f.ListVehicles.Items.Cast(Of String))
            ' The acknowledgement with the matching sequence removed the queued P2P row.
            Assert.DoesNotContain("P2PMessage", Station.QueuedTypes(f))
            Assert.Equal(2, f.AxvaLiveMessages.MaxRows)
            ' No line in this input adds a job row.
            Assert.Equal(0, f.axvaJobQueue.MaxRows)
        End Using
    End Sub

    <Fact>
    Public Sub JobRowsKeepTheirFirstValuesAndTheTypeDecidesTheButtons()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            Dim grid = f.axvaJobQueue
            Dim buttons = Function() String.Join(",", {7, 8, 9}.Select(Function(c)
                                                                              grid.Row = 1 : grid.Col = c
                                                                              ' A cell of type 7 shows its button text; any other
                                                                              ' cell type shows as "-".
                                                                              Return If(grid.CellType = 7, grid.TypeButtonText, "-")
                                                                          End Function))
            Station.Feed(f, Station.Incoming(f, MT.JobAdd, "TRUCK1", "TRUCK2", "b1797000000TRUCK Fix the gate"))
            Assert.Equal("Accept,Decline,Done", buttons())
            ' A completion from another station for the same ID keeps the row's first from, to and
            ' text, and only column 6 changes, to "JOB COMPLETE"; column 5 is not checked.
            Station.Feed(f, Station.Incoming(f, MT.JobComplete, "TRUCK3", "ISERV", "1797000000TRUCK Other words"))
            Assert.Equal({"TRUCK1", "TRUCK2", "Fix the gate", "1797000000TRUCK", "JOB COMPLETE"}, Enumerable.Range(1, 6).Where(Function(c) c <> 5).Select(Function(c) Station.Cell(grid, c, 1)))
            Assert.Equal("-,-,Clear", buttons())
            Assert.Equal(1, grid.MaxRows)
            ' Clicking Clear in column 9 removes the row from both job grids.
            Station.Click(grid, 9, 1)
            Assert.Equal(0, grid.MaxRows)
            Assert.Equal(0, f.AxvaAllJobQueue.MaxRows)
        End Using
    End Sub

    <Fact>
    Public Sub RemovingAGridEventHandlerThatWasNeverAddedDoesNothing()
        Dim provider = GetType(RalraNo.ActionConstants).Assembly.GetType("RalraNo._DSpreadEvents_EventProvider")
        ' The provider type is found by name and given a null argument; removing a Nothing MouseUp
        ' handler must complete without throwing.
        provider.GetMethod("remove_MouseUp").Invoke(Activator.CreateInstance(provider, New Object() {Nothing}), New Object() {Nothing})
    End Sub

    <Fact>
    Public Sub ReadReceiptsMarkTheMessageReadAndOldOnesAddNoRow()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            Dim sent = GenerateMessageLine("TRUCK2", "ISERV", MT.P2PMessage, "TRUCK2", "TRUCK1", "Call me", "444444444444444")
            ' The receipt text is a one-character lead, then 31 characters copied from the sent
            ' line starting three characters after its first colon, then a trailing space; with
            ' "@" as the lead and no row yet, nothing is added.
            Dim receipt = Function(first As String) Station.Incoming(f, MT.MessageRead, "TRUCK1", "TRUCK2", first + Mid(sent, InStr(sent, ":") + 4, 31) + " ")
            Station.Feed(f, receipt("@"))
            Assert.Equal(0, f.axvaJobQueue.MaxRows + f.AxvaAllJobQueue.MaxRows)
            Station.Feed(f, receipt("g"))
            Assert.Equal({"TRUCK1", "444444444444444", "Message Read"}, {Station.Cell(f.axvaJobQueue, 1, 1), Station.Cell(f.axvaJobQueue, 4, 1), Station.Cell(f.axvaJobQueue, 6, 1)})
            Assert.Contains(Station.PopUps(), Function(t) t.StartsWith("TRUCK1 has just read a P2P Message from TRUCK2"))
            ' A repeated "@" receipt leaves the single row and its "Message Read" status as they
            ' were.
            Station.Feed(f, receipt("@"))
            Assert.Equal(1, f.axvaJobQueue.MaxRows)
            Assert.Equal("Message Read", Station.Cell(f.axvaJobQueue, 6, 1))
        End Using
    End Sub
End Class
