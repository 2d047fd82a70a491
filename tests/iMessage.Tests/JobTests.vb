' Drives frmMain windows through the Station helper as a user would, one test for each job. Each
' test opens one window or a connected pair, then clicks buttons, menus and grid cells, and
' answers modal boxes through WhenModal. Results are read back from grid cells, pop-up texts, the
' outgoing queue decoded into APRSlib2 objects (Queued, QueuedTypes) and the lines the server
' received (Received). Pump is given a number of seconds and, in most calls, a condition whose
' Boolean result is asserted. MT shortens APRSlib2.MessageType throughout.
Imports MT = iMessage.APRSlib2.MessageType

''' <summary>
''' One test a job of shared/JOBS.md, driving frmMain as a user does.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' A fresh window opens on the Main Menu tab and shows the grid headings in row 0. It hides the
    ''' six debug tabs and queues the three login lines in this order, each from its callsign.
    ''' </summary>
    <Fact>
    Public Sub StartOpensOnMainMenuWithHeadingsAndQueuesTheLogin()
        Using s As New Station()
            Dim f = s.Open("TRUCK1")
            Assert.Equal("Main Menu", f.TabControl1.SelectedTab.Text)
            Assert.Equal("Message Type", Station.Cell(f.AxvaLiveMessages, 5, 0))
            Assert.Equal("Delete", Station.Cell(f.AxvaOutgoingMessageQueue, 9, 0))
            Assert.Equal("Done", Station.Cell(f.axvaJobQueue, 9, 0))
            Assert.Equal("Reassign", CType(f.AxvaAllJobQueue.Controls(0), DataGridView).Columns(7).HeaderText)
            For Each page In {f.FuelPurchase, f.Phone, f.BinLift, f.HistoricalData, f.AllUsersPage, f.InQueue}
                Assert.DoesNotContain(page, f.TabControl1.TabPages.Cast(Of TabPage))
            Next
            Assert.Equal("Login,GetAllJobs,UserGetAll", Station.QueuedTypes(f))
            Assert.All(Station.Queued(f), Sub(d) Assert.Equal("TRUCK1", d.APRSPacketMessageFrom))
            ' Opened with Nothing as the callsign, the window sends as "DEFAULT".
            Assert.Equal("DEFAULT", Station.Queued(s.Open(Nothing))(0).APRSPacketMessageFrom)
        End Using
    End Sub

    ''' <summary>
    ''' The connection follows the server: no keep-alive without one, "Connected" and a Null line
    ''' once it runs, "Connect" after it stops, and a reconnect when it is back.
    ''' </summary>
    <Fact>
    Public Sub ConnectSendsTheKeepAliveAndReconnectsAfterALoss()
        Using s As New Station()
            Dim f = s.Open("TRUCK1")
            ' Lets 3.5 seconds pass with no server listening, so the button must still read
            ' Connect.
            Station.Pump(3.5)
            Assert.Equal("Connect", f.Button1.Text)
            ' With no server, no Null line may be queued.
            Assert.DoesNotContain(Station.Queued(f, True), Function(d) d.APRSPacketMessageType = MT.Null)
            s.StartServer()
            ' Both the button text and a Null line at the server must appear within 5 seconds.
            Assert.True(Station.Pump(5, Function() f.Button1.Text = "Connected" AndAlso s.Received().Exists(Function(d) d.APRSPacketMessageType = MT.Null)))
            s.StopServer()
            Assert.True(Station.Pump(5, Function() f.Button1.Text = "Connect"))
            s.StartServer()
            Assert.True(Station.Pump(5, Function() f.Button1.Text = "Connected" AndAlso s.Received().Count > 0))
        End Using
    End Sub

    ''' <summary>
    ''' Once the first login lines are acknowledged, Login queues three more. Delete in row 2 then
    ''' removes the new GetAllJobs, so the server receives that type only once.
    ''' </summary>
    <Fact>
    Public Sub SendEmptiesTheQueueAsAcknowledgementsArriveAndDeleteRemovesARow()
        Using s As New Station()
            s.StartServer()
            Dim f = s.Open("TRUCK1")
            ' Waits until the window is Idle and the server has received the Login line.
            Assert.True(Station.Pump(15, Function() Station.Idle(f) AndAlso s.Received().Exists(Function(d) d.APRSPacketMessageType = MT.Login)))
            f.MenuItem4.PerformClick()
            ' Rows 1 to 3 hold Login, GetAllJobs and UserGetAll, and column 9 is Delete.
            Station.Click(f.AxvaOutgoingMessageQueue, 9, 2)
            Assert.Equal("Login,UserGetAll", Station.QueuedTypes(f))
            Assert.True(Station.Pump(15, Function() Station.Idle(f)))
            Assert.Equal(1, s.Received().FindAll(Function(d) d.APRSPacketMessageType = MT.GetAllJobs).Count)
        End Using
    End Sub

    ''' <summary>
    ''' The UserAdd answer to UserGetAll puts TRUCK1 in the vehicle list and in Live Data row 1. The
    ''' station then acknowledges it with the same sequence.
    ''' </summary>
    <Fact>
    Public Sub ReceiveFillsVehiclesAndLiveDataAndAcknowledges()
        Using s As New Station()
            s.StartServer()
            Dim f = s.Open("TRUCK1")
            Assert.True(Station.Pump(15, Function() f.ListVehicles.Items.Contains("TRUCK1") AndAlso Station.Idle(f)))
            Assert.Equal("ISERV||TRUCK1||Add User|TRUCK1", String.Join("|", Station.Rows(f.AxvaLiveMessages)(0).Split("|"c).Take(6)))
            ' Column 12 holds the sequence, which the acknowledgement must carry back unchanged.
            Dim userAdd = Station.Cell(f.AxvaLiveMessages, 12, 1)
            Assert.True(Station.Pump(5, Function() s.Received().Exists(Function(d) d.APRSPacketMessageAck AndAlso d.APRSPacketMessageSeq = userAdd)))
        End Using
    End Sub

    ''' <summary>
    ''' Set Callsign stores the answer under iMessage/User/Callsign. An empty answer leaves the
    ''' stored and the current callsign as they were, and later lines go out from that callsign.
    ''' </summary>
    <Fact>
    Public Sub SetCallsignSavesItAndAnEmptyAnswerKeepsIt()
        Using s As New Station()
            Dim f = s.Open("TRUCK1")
            ' The handler is set before the click that shows the input box, and it then answers
            ' that box.
            Station.WhenModal(Sub(box) Answer(box, "TRUCK9"))
            f.MenuItem3.PerformClick()
            Assert.Equal("TRUCK9", GetSetting("iMessage", "User", "Callsign"))
            Station.WhenModal(Sub(box) Answer(box, ""))
            f.MenuItem3.PerformClick()
            Assert.Equal("TRUCK9", f.settingUserCallsign)
            f.MenuItem4.PerformClick()
            Assert.Equal("TRUCK9", Station.Queued(f).Last().APRSPacketMessageFrom)
        End Using
    End Sub

    ''' <summary>
    ''' Types the answer into the input box and presses OK.
    ''' </summary>
    Private Shared Sub Answer(ByVal box As Form, ByVal Text As String)
        Dim all = New List(Of Control)
        ' Walks the whole control tree, because the text box and the OK button may sit inside
        ' containers. The lambda reaches itself through walk, which is assigned before walk(box)
        ' runs.
        Dim walk As Action(Of Control) = Sub(c)
                                             all.Add(c)
                                             For Each child As Control In c.Controls
                                                 walk(child)
                                             Next
                                         End Sub
        walk(box)
        ' The first text box in that depth-first order takes the answer.
        all.OfType(Of TextBox)().First().Text = Text
        all.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
    End Sub

    ''' <summary>
    ''' Login appends another three login lines and leaves the first three queued.
    ''' </summary>
    <Fact>
    Public Sub LoginQueuesTheThreeLoginLinesAgain()
        Using s As New Station()
            Dim f = s.Open("TRUCK1")
            f.MenuItem4.PerformClick()
            Assert.Equal("Login,GetAllJobs,UserGetAll,Login,GetAllJobs,UserGetAll", Station.QueuedTypes(f))
        End Using
    End Sub

    ''' <summary>
    ''' Each of the four main-menu buttons selects its own tab.
    ''' </summary>
    <Fact>
    Public Sub MainMenuButtonsOpenTheirTabs()
        Using s As New Station()
            Dim f = s.Open("TRUCK1")
            Dim buttons = {f.Button5, f.Button11, f.Button13, f.Button12}
            Dim tabs = {f.P2Ptab, f.JobRequest, f.MyJobQueue, f.AllJobsQueue}
            For i = 0 To 3
                ' Starting from the Login tab each time means a button that left the tab alone
                ' would fail the check.
                f.TabControl1.SelectedTab = f.Login
                buttons(i).PerformClick()
                Assert.Same(tabs(i), f.TabControl1.SelectedTab)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A job sent from TRUCK1 lands in row 1 of TRUCK2's job queue as "ADD JOB", with a pop-up. The
    ''' sender's Job Request list holds both callsigns of the pair.
    ''' </summary>
    <Fact>
    Public Sub JobRequestReachesTheRecipientWithAPopUp()
        Using s As New Station()
            Dim p = s.Pair()
            p(0).Button11.PerformClick()
            Assert.Equal({"TRUCK1", "TRUCK2"}, p(0).ComboBox1.Items.Cast(Of String).OrderBy(Function(x) x))
            Station.SendJob(p(0), p(1), "Fix the gate")
            ' After sending, the sender is back on the Login tab.
            Assert.Same(p(0).Login, p(0).TabControl1.SelectedTab)
            Assert.Equal("TRUCK1|TRUCK2|Fix the gate", String.Join("|", Station.Rows(p(1).axvaJobQueue)(0).Split("|"c).Take(3)))
            Assert.Equal("ADD JOB", Station.Cell(p(1).axvaJobQueue, 6, 1))
            Assert.Contains("New Job received from TRUCK1 to TRUCK2" + vbCrLf + """Fix the gate""", Station.PopUps())
        End Using
    End Sub

    ''' <summary>
    ''' A P2P message reaches TRUCK2's job queue, and TRUCK2 answers with a read receipt shown as
    ''' "Message Read" on TRUCK1. Both windows then reach Idle.
    ''' </summary>
    <Fact>
    Public Sub P2PMessageIsShownAndAnsweredWithAReadReceipt()
        Using s As New Station()
            Dim p = s.Pair()
            p(0).Button5.PerformClick()
            p(0).ComboBox2.Text = "TRUCK2"
            p(0).TextBox10.Text = "Running late"
            Station.WhenModal()
            p(0).Button9.PerformClick()
            ' One row on each side: the message on TRUCK2 and the read receipt on TRUCK1.
            Assert.True(Station.Pump(15, Function() p(1).axvaJobQueue.MaxRows = 1 AndAlso p(0).axvaJobQueue.MaxRows = 1))
            Assert.Equal("P2P MESSAGE", Station.Cell(p(1).axvaJobQueue, 6, 1))
            Assert.Equal("Running late", Station.Cell(p(1).axvaJobQueue, 3, 1))
            Assert.Equal("Message Read", Station.Cell(p(0).axvaJobQueue, 6, 1))
            Assert.Contains(Station.PopUps(), Function(t) t.StartsWith("TRUCK1 has just sent a P2P Message to TRUCK2"))
            Assert.Contains(Station.PopUps(), Function(t) t.StartsWith("TRUCK2 has just read a P2P Message from TRUCK1"))
            Assert.True(Station.Pump(10, Function() Station.Idle(p(0)) AndAlso Station.Idle(p(1))))
        End Using
    End Sub

    ''' <summary>
    ''' Columns 7, 8 and 9 of My Job Queue accept, decline and finish a job. The sender sees each as
    ''' a pop-up, and the accepted state in its All Jobs grid.
    ''' </summary>
    <Fact>
    Public Sub MyJobQueueButtonsAcceptDeclineAndFinishJobs()
        Using s As New Station()
            Dim p = s.Pair()
            Station.SendJob(p(0), p(1), "First job")
            Station.SendJob(p(0), p(1), "Second job")
            Station.Click(p(1).axvaJobQueue, 7, 2)
            ' "ACCPTED JOB" is the text exactly as the window writes it.
            Assert.Equal("ACCPTED JOB", Station.Cell(p(1).axvaJobQueue, 6, 2))
            Assert.True(Station.Pump(15, Function() Station.PopUps().Exists(Function(t) t.StartsWith("TRUCK2 has just ACCEPTED the job from TRUCK1"))))
            Assert.Equal("ACCPTED JOB", Station.Cell(p(0).AxvaAllJobQueue, 6, 1))
            Station.Click(p(1).axvaJobQueue, 8, 1)
            Assert.Equal("First job", Station.Cell(p(1).axvaJobQueue, 3, 1))
            Assert.Equal(1, p(1).AxvaAllJobQueue.MaxRows)
            Assert.True(Station.Pump(10, Function() Station.Idle(p(1))))
            Station.Click(p(1).axvaJobQueue, 9, 1)
            ' Done adds JobComplete at the end of the queue.
            Assert.EndsWith("JobComplete", Station.QueuedTypes(p(1)))
            Assert.True(Station.Pump(15, Function() Station.PopUps().Exists(Function(t) t.StartsWith("TRUCK2 has just DECLINED the job from TRUCK1")) AndAlso Station.PopUps().Exists(Function(t) t.StartsWith("TRUCK2 has just FINISHED the job from TRUCK1"))))
        End Using
    End Sub

    ''' <summary>
    ''' All Jobs column 7 opens the P2P tab addressed to the sender, with the row's text. Column 9
    ''' first withdraws a job, which queues a P2P note and JobDelete and shows "DELETE JOB"; a
    ''' second click removes the row.
    ''' </summary>
    <Fact>
    Public Sub AllJobsButtonsReplyAndWithdraw()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            ' The JobAdd body is status "b", the 15-character job ID "1797000000TRUCK" and then
            ' the text, as aprs_decode splits it.
            Station.Feed(f, Station.Incoming(f, MT.JobAdd, "TRUCK1", "TRUCK2", "b1797000000TRUCK Fix the gate"), Station.Incoming(f, MT.P2PMessage, "TRUCK1", "TRUCK2", "Call me"))
            Station.Click(f.AxvaAllJobQueue, 7, 1)
            Assert.Same(f.P2Ptab, f.TabControl1.SelectedTab)
            Assert.Equal({"TRUCK1", "Call me"}, {f.ComboBox2.Text, f.TextBox10.Text})
            Station.Click(f.AxvaAllJobQueue, 9, 2)
            Assert.EndsWith("P2PMessage,JobDelete", Station.QueuedTypes(f))
            Assert.Equal("DELETE JOB", Station.Cell(f.AxvaAllJobQueue, 6, 2))
            Station.Click(f.AxvaAllJobQueue, 9, 2)
            Assert.Equal(1, f.AxvaAllJobQueue.MaxRows)
            Assert.Equal("Call me", Station.Cell(f.AxvaAllJobQueue, 3, 1))
        End Using
    End Sub

    ''' <summary>
    ''' The reassign dialog offers Cancel, Delete and the vehicle fed in by UserAdd. Cancel queues
    ''' nothing, Delete queues a P2P note and JobDelete, and choosing a vehicle queues those two
    ''' plus a JobAdd.
    ''' </summary>
    <Fact>
    Public Sub ReassignDialogCancelsDeletesOrReassigns()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            ' UserAdd makes TRUCK3 a choice in the dialog, and the two JobAdd lines give two jobs
            ' to reassign.
            Station.Feed(f, Station.Incoming(f, MT.UserAdd, "ISERV", "TRUCK2", "TRUCK3"), Station.Incoming(f, MT.JobAdd, "TRUCK1", "TRUCK2", "b1797000000TRUCK Fix the gate"), Station.Incoming(f, MT.JobAdd, "TRUCK1", "TRUCK2", "b1797000001TRUCK Mow the lawn"))
            Dim before = Station.QueuedTypes(f)
            Dim listed As New List(Of String)
            For Each choice In {"Cancel", "Delete", "TRUCK3"}
                ' The handler must be set before each click that opens the dialog. It records the
                ' listed items, picks the choice and presses the dialog's button.
                Station.WhenModal(Sub(box)
                                      Dim dialog = CType(box, frmReassign)
                                      listed = dialog.ListBox1.Items.Cast(Of String).ToList()
                                      dialog.ListBox1.SelectedItem = choice
                                      dialog.Button1.PerformClick()
                                  End Sub)
                Station.Click(f.AxvaAllJobQueue, 8, If(choice = "TRUCK3", 2, 1))
                ' Cancel must leave the queued types exactly as they were before the dialog.
                If choice = "Cancel" Then Assert.Equal(before, Station.QueuedTypes(f))
                If choice = "Delete" Then Assert.Equal(before + ",P2PMessage,JobDelete", Station.QueuedTypes(f))
            Next
            Assert.Equal({"Cancel", "Delete", "TRUCK3"}, listed)
            Assert.Equal(before + ",P2PMessage,JobDelete,P2PMessage,JobDelete,JobAdd", Station.QueuedTypes(f))
            Dim q = Station.Queued(f)
            ' For the TRUCK3 choice, the P2P note reads "UNDO: " plus the job text, and JobDelete
            ' carries the job's ID.
            Assert.Equal({"UNDO: Fix the gate", "1797000000TRUCK"}, {q(q.Count - 3).APRSPacketMessageText, q(q.Count - 2).APRSPacketMessageJobID})
            ' The new JobAdd is addressed to TRUCK3, with "RE:" before the job text.
            Assert.Equal({"TRUCK3", "RE:Fix the gate"}, {q.Last().APRSPacketMessageTo, q.Last().APRSPacketMessageText})
        End Using
    End Sub

    ''' <summary>
    ''' Feeding the same line twice adds only one Live Data row. The newest message is in row 1, and
    ''' Clear Live leaves no rows.
    ''' </summary>
    <Fact>
    Public Sub LiveDataListsEachMessageOnceAndClearLiveEmptiesIt()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            Dim line = Station.Incoming(f, MT.P2PMessage, "TRUCK1", "TRUCK2", "Call me")
            Station.Feed(f, line, line, Station.Incoming(f, MT.P2PMessage, "TRUCK1", "TRUCK2", "Call me again"))
            Assert.Equal(2, f.AxvaLiveMessages.MaxRows)
            Assert.Equal("Call me again", Station.Cell(f.AxvaLiveMessages, 6, 1))
            f.Button10.PerformClick()
            Assert.Equal(0, f.AxvaLiveMessages.MaxRows)
        End Using
    End Sub

    ''' <summary>
    ''' Debug Mode shows and hides the six tabs. The incoming list keeps only the last 20 lines,
    ''' each with "&lt;" in front.
    ''' </summary>
    <Fact>
    Public Sub DebugModeShowsAndHidesTheSixTabsAndTheLastTwentyLines()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            Dim pages = {f.FuelPurchase, f.Phone, f.BinLift, f.HistoricalData, f.AllUsersPage, f.InQueue}
            f.DebugMode.PerformClick()
            Assert.All(pages, Sub(page) Assert.Contains(page, f.TabControl1.TabPages.Cast(Of TabPage)))
            Dim lines = Enumerable.Range(1, 25).Select(Function(i) Station.Incoming(f, MT.UserAdd, "ISERV", "TRUCK2", "CAR" & i)).ToArray()
            Station.Feed(f, lines)
            ' Of the 25 lines fed, 20 are kept, with the newest at index 19.
            Assert.Equal(20, f.IncomingQueue.Items.Count)
            Assert.Equal("<" + lines.Last(), f.IncomingQueue.Items(19))
            f.DebugMode.PerformClick()
            Assert.All(pages, Sub(page) Assert.DoesNotContain(page, f.TabControl1.TabPages.Cast(Of TabPage)))
        End Using
    End Sub

    ''' <summary>
    ''' Fuel Purchase writes fixed-width fields: "45.2" is padded to six characters and 67.80123456
    ''' is cut to eight.
    ''' </summary>
    <Fact>
    Public Sub FuelPurchaseQueuesTheFixedWidthRecord()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            f.DebugMode.PerformClick()
            f.TabControl1.SelectedTab = f.FuelPurchase
            f.TextBox2.Text = "45.2" : f.TextBox3.Text = "123456" : f.TextBox4.Text = "1.50" : f.TextBox5.Text = "67.80123456"
            f.ListBox2.SelectedIndex = 1
            Station.WhenModal()
            f.Button3.PerformClick()
            Dim d = Station.Queued(f).Last()
            Assert.Equal(MT.FuelPurchase, d.APRSPacketMessageType)
            Assert.Equal("45.2  123456 1.50 67.80123""", d.APRSPacketMessageText)
        End Using
    End Sub

    ''' <summary>
    ''' Bin Lift queues the chosen state and the number as one text: "#BIN42" for index 2 and BIN42.
    ''' </summary>
    <Fact>
    Public Sub BinLiftQueuesTheStateAndNumber()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            f.DebugMode.PerformClick()
            f.TabControl1.SelectedTab = f.BinLift
            f.ListBox1.SelectedIndex = 2
            f.TextBox1.Text = "BIN42"
            Station.WhenModal()
            f.Button2.PerformClick()
            Dim d = Station.Queued(f).Last()
            Assert.Equal(MT.BinLift, d.APRSPacketMessageType)
            Assert.Equal("#BIN42", d.APRSPacketMessageText)
        End Using
    End Sub

    ''' <summary>
    ''' A dialled call counts seconds in TextBox9. Hanging up after 2 seconds queues PhoneCallOut
    ''' with the duration in six digits, "000002", followed by the number.
    ''' </summary>
    <Fact>
    Public Sub PhoneCountsTheCallAndHangUpQueuesIt()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            f.DebugMode.PerformClick()
            f.TabControl1.SelectedTab = f.Phone
            f.TextBox8.Text = "0299990000"
            f.Button7.PerformClick()
            Assert.Equal("Hang Up", f.Button7.Text)
            Assert.True(Station.Pump(5, Function() f.TextBox9.Text = "2"))
            f.Button7.PerformClick()
            Dim d = Station.Queued(f).Last()
            Assert.Equal(MT.PhoneCallOut, d.APRSPacketMessageType)
            Assert.Equal("0000020299990000", d.APRSPacketMessageText)
            ' Pressing Button8 twice, 1.2 seconds apart, queues PhoneCallIn with text ending in
            ' CALLER-ID.
            f.Button8.PerformClick()
            Station.Pump(1.2)
            f.Button8.PerformClick()
            Assert.Equal(MT.PhoneCallIn, Station.Queued(f).Last().APRSPacketMessageType)
            Assert.EndsWith("CALLER-ID", Station.Queued(f).Last().APRSPacketMessageText)
        End Using
    End Sub

    ''' <summary>
    ''' Button6 is hidden unless made visible. The entry form queues a P2P message from the main
    ''' window's callsign and then closes.
    ''' </summary>
    <Fact>
    Public Sub MessageEntryQueuesAP2PMessageThroughTheMainWindow()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            f.Button6.Visible = True
            f.Button6.PerformClick()
            Dim entry = Application.OpenForms.OfType(Of frmMessageEntry)().Single()
            entry.TextBox1.Text = "TRUCK1"
            entry.TextBox2.Text = "On my way"
            entry.Button1.PerformClick()
            Dim d = Station.Queued(f).Last()
            Assert.Equal({"TRUCK2", "TRUCK1", "On my way"}, {d.APRSPacketMessageFrom, d.APRSPacketMessageTo, d.APRSPacketMessageText})
            Assert.Equal(MT.P2PMessage, d.APRSPacketMessageType)
            Assert.False(entry.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Pop-ups name the sender and the To field. A decline for a job the window has not seen quotes
    ''' empty text, while the accept and finish of the known job quote its text.
    ''' </summary>
    <Fact>
    Public Sub PopUpsTellOfJobsAndMessages()
        Using s As New Station()
            Dim f = s.Open("TRUCK2")
            Dim job = "1797000000TRUCK"
            Station.Feed(f, Station.Incoming(f, MT.JobAdd, "TRUCK1", "TRUCK2", "b" + job + " Fix the gate"))
            Station.Feed(f, Station.Incoming(f, MT.JobAccept, "TRUCK3", "ISERV", job))
            Station.Feed(f, Station.Incoming(f, MT.JobDecline, "TRUCK4", "ISERV", "1797000001TRUCK"))
            Station.Feed(f, Station.Incoming(f, MT.JobComplete, "TRUCK3", "ISERV", job))
            Station.Feed(f, Station.Incoming(f, MT.P2PMessage, "TRUCK1", "TRUCK2", "Call me"))
            Assert.Equal({"New Job received from TRUCK1 to TRUCK2" + vbCrLf + """Fix the gate""",
                          "TRUCK3 has just ACCEPTED the job from ISERV" + vbCrLf + """Fix the gate""",
                          "TRUCK4 has just DECLINED the job from ISERV" + vbCrLf + """""",
                          "TRUCK3 has just FINISHED the job from ISERV" + vbCrLf + """Fix the gate""",
                          "TRUCK1 has just sent a P2P Message to TRUCK2" + vbCrLf + """Call me"""}, Station.PopUps())
        End Using
    End Sub
End Class
