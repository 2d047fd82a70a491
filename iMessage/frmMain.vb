' Runs a messaging station that trades one-line APRS-formatted messages with a server on localhost
' port 5001, using four grid controls as its working data store. A timer calls Tick_Part2, which
' connects if needed; BuildString then splits the text that ReceiveLines has buffered into lines,
' decodes each with APRSlib2 and routes it to dojob, DeleteFromOutgoingList, AddUser, MessageQueue
' and AddMessageToList; Tick_Part3 then resends every due row of the outgoing grid. Buttons and
' grid clicks build lines with MessageLib.GenerateMessageLine and queue them through
' AddMessageQueue, and Tick_Part3 sends them from the grid. The column constants give the grid
' column numbers, and the three lock objects guard the outgoing, live-message and job grids.
' frmMain_Load creates MessageQueue before any line is queued, which every queuing path needs.
Imports Dart.PowerTCP.Sockets

' MessageLine          String    Message Information
' MessageTo            String    Message has been sent to what vehicle
' MessageFrom          String    Message has been sent from which vehicle
' MessageText          String    Actual MESSAGE in Verbose Form
' MessageSeq           String    Unique Message Identifier #

'*** MessageText    (Used to Display message to User) [Synchronised Access]

Public Class frmMain

    'This class handles all communication with SmartConnect
    'To be able to use this object , for the moment, the user must enter their callsign as a part of the Registry settings
    'After opening a connection to SmartConnect it will automatically send a login command after which periodic check
    '   commands will be sent to SmartConnect to Gt any pending messages.
    'Display of messages to the user is an async function.
    '*  MessageText() arrays are made to be Synchronised when accessed by more than one thread

    Dim clientSocket As New System.Net.Sockets.TcpClient()
    Dim APRSlib2 As New APRSlib2()
    ''' <summary>
    ''' The station's own callsign. It is the source of every line built here and is compared with
    ''' decoded destinations to decide what is addressed to this station. It is reloaded by
    ''' GetRegistrySettings and after the callsign menu item.
    ''' </summary>
    Dim myCall As String
    ''' <summary>
    ''' Used as the second argument of most GenerateMessageLine calls here. Job accepts from the All
    ''' Jobs grid and new jobs made by ReAssignJobTO pass a vehicle callsign there instead.
    ''' </summary>
    Dim ToCall As String = "ISERV"
    Public settingUserCallsign As String 'The User callService
    ''' <summary>
    ''' Set to -1 while Tick_Part2 runs and back to 0 when it ends, so a tick that starts during
    ''' another one returns at once.
    ''' </summary>
    Dim InTick As Integer = 0 ' Ensure that the tick event does not clash with itself. Is 'okay' to do while allowing other 'ACTIONS' ??
    Dim netStream As System.Net.Sockets.NetworkStream
    ''' <summary>
    ''' Created in frmMain_Load around the outgoing grid. It supplies AddToOutgoing, AckMessage and
    ''' the type-to-description text that the job grids store and compare.
    ''' </summary>
    Dim MessageQueue As MessageQueue
    ''' <summary>
    ''' Set to 17 seconds after the last tick in which Tick_Part3 sent at least one row.
    ''' </summary>
    Dim NextCallsignSendAt As Date

    '*** MessageLine        (A ONE Line string of full information for sending [APRS Formatted])
    Const Messages_DateTime As Integer = 1 ' Date the last information was recieved
    Const Messages_Driver As Integer = 2 ' Driver Name (Who the Message has been sent from)
    Const Messages_Vehicle As Integer = 3 ' Who the vehicle the message is being send to)
    Const Messages_Lat As Integer = 4 ' Current Latitude
    Const Messages_Lon As Integer = 5 ' Current Longitude
    Const Messages_Speed As Integer = 6 ' Current Speed in Km
    Const Messages_Heading As Integer = 7 ' Current heading
    Const Messages_Altitude As Integer = 8 ' Altitude in Meters
    Const Messages_MessageDest As Integer = 9 ' Who is the message for?
    Const Messages_Acktime As Integer = 10

    ' (<0 Not Ack'ed YET, 0 displayedm not ack, >0 (time of ack in Seconds Epoch)
    Const Messages_MessageType As Integer = 11 ' MessageType id (IE: 08 is Fuel Request)
    Const Messages_MessageText As Integer = 12 ' Message Text (IE: Car Needs TWDS3 <=80 Char)
    Const Messages_JobID As Integer = 13 ' Job ID # (unique #)
    Const Messages_Billed As Integer = 14 ' =0 if not billed as of yet, <> if it has been billed.
    ''' <summary>
    ''' Each lock guards one grid: this one the outgoing queue (DeleteFromOutgoingList, Tick_Part3),
    ''' the next the live messages, the last both job grids (dojob, the click handlers, the
    ''' JobDelete case).
    ''' </summary>
    Public lckMessagequeue As New Object
    Public lckLiveMessages As New Object
    Public lckJobQueue As New Object

    'frmMain.AxvaLiveMessages Message Information Sequence fields
    Public Const LiveMessages_FromVehicle As Integer = 1
    Public Const LiveMessages_FromUser As Integer = 2
    Public Const LiveMessages_ToVehicle As Integer = 3
    Public Const LiveMessages_ToUser As Integer = 4
    Public Const LiveMessages_MessageType As Integer = 5
    Public Const LiveMessages_MessageContent As Integer = 6
    Public Const LiveMessages_When As Integer = 7
    Public Const LiveMessages_WhereLat As Integer = 8
    Public Const LiveMessages_WhereLon As Integer = 9
    Public Const LiveMessages_Open As Integer = 10 'Has this message been Acked?
    Public Const LiveMessages_Action As Integer = 11
    Public Const LiveMessages_MessageSeq As Integer = 12
    ''' <summary>
    ''' Column 13 is the highest live-message column, which is why SpreadSheetHeadings sets MaxCols
    ''' to 13 for that grid.
    ''' </summary>
    Public Const LiveMessages_MessageJobID As Integer = 13

    'frmMain.AxvaOutgoingMessageQueue 'Out Going Message Queue Fields
    Public Const MessageQueue_FromCall As Integer = 1 'From which Callsign
    Public Const MessageQueue_ToCall As Integer = 2 'Send to which Callsign
    Public Const MessageQueue_Message As Integer = 3 'Message to send
    Public Const MessageQueue_MessageID As Integer = 4 'What is the MessageID for the Outgoing Message
    Public Const MessageQueue_Expiry As Integer = 5 'What Date does this Message eEXPIREs

    ''' <summary>
    ''' Tick_Part3 treats any non-empty value here as acknowledged and removes the row right after
    ''' its next send.
    ''' </summary>
    Public Const MessageQueue_Ack As Integer = 6 'Has the Message been ACKed ?
    ''' <summary>
    ''' Blank means due at once. After each send Tick_Part3 writes the next due time here.
    ''' </summary>
    Public Const MessageQueue_SendAt As Integer = 7 'When is the Next time that this Message is due to be sent again?
    ''' <summary>
    ''' Whole seconds between sends, read by Tick_Part3 on every pass over the row.
    ''' </summary>
    Public Const MessageQueue_SendEvery As Integer = 8 'How many Seconds should the System wait Before sending this message again 
    ''' <summary>
    ''' A click in this column deletes the row at once (AxvaOutgoingMessageQueue_ClickEvent).
    ''' </summary>
    Public Const MessageQueue_Cancel As Integer = 9 'Cancel Button

    'frmMain.axvaJobQueue 'Job Queue JOBS THAT I HAVE CREATED + AwAIT THEIR INSTRUCTIONS(JOBACCEPT/JOBDECLINED)
    Public Const JobQueue_FromCall As Integer = 1 'From which Callsign
    Public Const JobQueue_ToCall As Integer = 2 'Send to which Callsign
    Public Const JobQueue_Message As Integer = 3 'Message to send
    Public Const JobQueue_MessageID As Integer = 4 'What is the MessageID for the Outgoing Message
    Public Const JobQueue_Expiry As Integer = 5 'What Date does this Message eEXPIREs
    ''' <summary>
    ''' Holds the type description from MessageQueue.MessageTypeToDescription, or "JOB". The click
    ''' handlers read this text to choose what a button does.
    ''' </summary>
    Public Const JobQueue_ack As Integer = 6 'Show ('?Job has been Accepted/Declined by it's recipient')
    ''' <summary>
    ''' dojob sets this column and the next two to buttons or plain cells by message type, so their
    ''' captions change (Accept or Reply, Done, Delete or Clear).
    ''' </summary>
    Public Const JobQueue_Accept As Integer = 7 'Cancel Button
    Public Const JobQueue_Decline As Integer = 8 'Cancel Button
    Public Const JobQueue_Done As Integer = 9 'Cancel Button
    Public Const JobQueue_Action As Integer = 10

    ''' <summary>
    ''' Created on the first Reassign click in the All Jobs grid and reused after that.
    ''' </summary>
    Private frmReassign As frmReassign

    ''' <summary>
    ''' Receive buffer handed to every BeginReceive call. VB bounds make it 1025 bytes (0 to 1024),
    ''' one more than the ReceiveBufferSize set in OpenNetworkConnection.
    ''' </summary>
    Private marData(1024) As Byte

    Public Declare Ansi Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As String, ByVal hModule As Long, ByVal dwFlags As Long) As Long

    Public Delegate Sub DisplayInvoker(ByVal t As String)

    ''' <summary>
    ''' Headings are written before the registry is read. frmMain_Load calls GetRegistrySettings
    ''' again, after MessageQueue exists.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        SpreadSheetHeadings()
        GetRegistrySettings()
    End Sub

    ''' <summary>
    ''' Windows Forms and the ActiveX grids need a single-threaded apartment, so the entry point is
    ''' marked STAThread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmMain())
    End Sub

#Region "Set up"


    ''' <summary>
    ''' Row 0 is the header row. The All Jobs columns have no names of their own, so moving one of
    ''' its headings means changing every .Col that refers to it.
    ''' </summary>
    Private Sub SpreadSheetHeadings()
        With AxvaLiveMessages
            ' MaxRows = 0 drops every data row and leaves only header row 0, so the grid starts
            ' empty.
            .MaxRows = 0
            .MaxCols = 13
            .Row = 0
            .Col = LiveMessages_FromVehicle : .Value = "From Vehicle"
            .Col = LiveMessages_FromUser : .Value = "From User"
            .Col = LiveMessages_ToVehicle : .Value = "To Vehicle"
            .Col = LiveMessages_ToUser : .Value = "To User"
            .Col = LiveMessages_MessageType : .Value = "Message Type"
            .Col = LiveMessages_MessageContent : .Value = "Message"
            .Col = LiveMessages_When : .Value = "When"
            .Col = LiveMessages_WhereLat : .Value = "Where - Lat"
            .Col = LiveMessages_WhereLon : .Value = "Where - Lon"
            .Col = LiveMessages_Open : .Value = "Open ?"
            .Col = LiveMessages_Action : .Value = "Action"
            .Col = LiveMessages_MessageSeq : .Value = "MsgSeq"
            .Col = LiveMessages_MessageJobID : .Value = "JobID"
        End With
        'MessageQueue Columns : 
        With AxvaOutgoingMessageQueue
            .MaxRows = 0
            .MaxCols = 9
            .Row = 0
            .Col = MessageQueue_FromCall : .Value = "From Message"
            .Col = MessageQueue_ToCall : .Value = "To Message"
            .Col = MessageQueue_Message : .Value = "Message Text"
            .Col = MessageQueue_MessageID : .Value = "ID Sequence"
            .Col = MessageQueue_Expiry : .Value = "Expiry Date"
            .Col = MessageQueue_Ack : .Value = "ACK?"
            .Col = MessageQueue_SendAt : .Value = "Send At"
            .Col = MessageQueue_SendEvery : .Value = "Send Every"
            .Col = MessageQueue_Cancel : .Value = "Delete"
        End With
        'JobQueue Columns : 
        With axvaJobQueue
            .MaxRows = 0
            .MaxCols = 10
            .Row = 0
            .Col = JobQueue_FromCall : .Value = "From Message"
            .Col = JobQueue_ToCall : .Value = "To Message"
            .Col = JobQueue_Message : .Value = "Message Text"
            .Col = JobQueue_MessageID : .Value = "ID Sequence"
            .Col = JobQueue_Expiry : .Value = "Expiry Date"
            .Col = JobQueue_ack : .Value = "ACK?"
            .Col = JobQueue_Accept : .Value = "Accept"
            .Col = JobQueue_Decline : .Value = "Decline"
            .Col = JobQueue_Done : .Value = "Done"
            .Col = JobQueue_Action : .Value = "Action"
        End With
        'All Jobs Queue Columns : 
        With AxvaAllJobQueue
            .MaxRows = 0
            .MaxCols = 10
            .Row = 0
            .Col = 1 : .Value = "From Message"
            .Col = 2 : .Value = "To Message"
            .Col = 3 : .Value = "Message Text"
            .Col = 4 : .Value = "ID Sequence"
            .Col = 5 : .Value = "Expiry Date"
            .Col = 6 : .Value = "ACK?"
            ' Columns 7 and 9 get no fixed heading because dojob and ReAssignJobTO change their
            ' buttons by type: column 7 shows Reply or nothing, column 9 Delete or Clear.
            .Col = 7 : .Value = "???"
            .Col = 8 : .Value = "Reassign"
            .Col = 9 : .Value = "???"
            .Col = 10 : .Value = "Action"
        End With
    End Sub

    Private Sub GetRegistrySettings()
        ' The setting is read through the VB registry helpers. With no stored value the callsign
        ' is the literal "DEFAULT" until the user sets one through MenuItem3.
        settingUserCallsign = GetSetting("iMessage", "User", "Callsign", "DEFAULT")
        myCall = settingUserCallsign
        ' Both combo boxes are emptied and show the own callsign as text. Their lists are filled
        ' from ListVehicles when the Job Request or P2P tab is selected.
        ComboBox1.Items.Clear()
        ComboBox1.SelectedItem = myCall
        ComboBox1.Text = myCall
        ComboBox2.Items.Clear()
        ComboBox2.SelectedItem = myCall
        ComboBox2.Text = myCall
    End Sub
#End Region

#Region "Messages Network"
    ''' <summary>
    ''' Handles the end of each asynchronous receive. The text of the segment is appended to
    ''' InputText, which BuildString later splits into lines, so a line split across two segments is
    ''' joined there.
    ''' </summary>
    Private Sub ReceiveLines(ByVal sender As Object, ByVal e As SegmentEventArgs) Handles ClientTCP.EndReceive
        If e.Exception Is Nothing Then
            InputText.Text = InputText.Text + e.Segment.ToString()
        End If
        ' Receiving is re-armed whenever the stream is still readable, even after a failed
        ' receive. Once it is not readable, OpenNetworkConnection reconnects on a later tick.
        If ClientTCP.Stream.CanRead Then ClientTCP.BeginReceive(marData)

    End Sub

    Private Sub Send(ByVal t As String)
        Try
            ' Every line is terminated with CR LF. Send errors are swallowed, and Tick_Part3 has
            ' already moved Send At forward, so a failed row waits one full Send Every before it
            ' is tried again.
            Me.ClientTCP.Send(t + vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    'Remove Msg from OutGoing Message Queue
    Public Sub DeleteFromOutgoingList(ByVal ToCall As String, ByVal FromCall As String, ByVal MsgID As String)
        ' Removes every outgoing row whose From, To and ID columns all equal the arguments. The
        ' argument order is To, From, ID, while the first column compared is From.
        Dim i As Integer
        SyncLock lckMessagequeue
            With AxvaOutgoingMessageQueue
                ' The walk runs from the bottom so that deleting a row does not shift the rows
                ' still to be checked. Duplicate matches are all removed.
                For i = .MaxRows To 1 Step -1
                    .Row = i
                    .Col = MessageQueue_FromCall
                    If .Value = FromCall Then
                        .Col = MessageQueue_ToCall
                        If .Value = ToCall Then
                            .Col = MessageQueue_MessageID
                            If .Value = MsgID Then
                                .Action = RalraNo.ActionConstants.ActionDeleteRow
                                .MaxRows = .MaxRows - 1
                            End If
                        End If
                    End If
                Next i
            End With
        End SyncLock
    End Sub

    ''' <summary>
    ''' Adds a decoded message to the top of the live list unless it is already there. A row counts
    ''' as the same when its text matches and, if a job ID is given, its job ID matches. With no job
    ''' ID, its sequence must match.
    ''' </summary>
    Private Sub AddMessageToList(ByVal FromCall As String, ByVal ToCall As String, ByVal MsgType As Integer, ByVal MessageText As String, ByVal MessageSeq As String, ByVal MessageJobID As String)

        Dim i As Integer

        SyncLock lckLiveMessages
            With AxvaLiveMessages
                For i = 1 To .MaxRows
                    .Row = i
                    .Col = LiveMessages_MessageContent
                    If .Value = MessageText Then
                        If Len(MessageJobID) > 0 Then
                            .Col = LiveMessages_MessageJobID
                            ' Same text under a different job ID is not a duplicate, so the scan
                            ' moves on. Example: text "Fuel" with IDs A and B gives two rows. A
                            ' second "Fuel" with ID A returns without adding.
                            If .Value <> MessageJobID Then Continue For
                            Exit Sub
                        Else
                            .Col = LiveMessages_MessageSeq
                            If .Value = MessageSeq Then Exit Sub
                        End If
                    End If
                Next i
                ' The grid grows by one row and the new row is inserted at row 1 (action 7), so
                ' the newest message is always on top.
                .MaxRows = .MaxRows + 1
                .Row = 1
                .Action = 7   'Add Row
                .Row = 1
                .Col = LiveMessages_FromVehicle
                .Value = FromCall
                .Col = LiveMessages_ToVehicle
                .Value = ToCall
                .Col = LiveMessages_MessageType
                ' MsgType arrives as an integer and is shown as its description from MessageQueue.
                .Value = MessageQueue.MessageTypeToDescription(MsgType)
                .Col = LiveMessages_MessageContent
                .Value = MessageText
                .Col = LiveMessages_MessageSeq
                .Value = MessageSeq
                .Col = LiveMessages_MessageJobID
                .Value = MessageJobID

                .Col = LiveMessages_When
                ' When holds the local time the line was processed, not a time carried in the
                ' packet.
                .Value = Now()
            End With
        End SyncLock

    End Sub
#End Region

#Region "Tick Event"

    'Called to add a link in the messagequeue
    'Return the index of the new message INTO the messagequeue (-1 if already exists)
    Private Sub dojob(ByVal FromCall As String, ByVal ToCall As String, ByVal MessageType As APRSlib2.MessageType, ByVal MessageText As String, ByVal MessageID As String, ByVal MessageSeq As String)
        ' Merges one job or message into the My Job grid and the All Jobs grid. A row is found by
        ' MessageID or MessageSeq in the ID column. A new My Job row is made only for lines
        ' addressed to myCall. Cells are filled only when blank, while the type and buttons follow
        ' the latest message. Dirty becomes -1 when any cell changes, and then a popup describes
        ' the change.
        Dim rownumber As String
        Dim Dirty As Integer
        Dim row As Integer
        Dim di As String
        Dim tempstr As String
        Dim MessageBox As myMessageBox
        SyncLock lckJobQueue

            ' For a read receipt, everything from the 18th character of the text on becomes the
            ' ID, so the receipt lands on the row of the message that was read.
            If MessageType = APRSlib2.MessageType.MessageRead Then
                MessageID = Mid$(MessageText, 18)
            End If


            ' A Null type is treated as a new job from here on.
            If MessageType = APRSlib2.MessageType.Null Then
                MessageType = APRSlib2.MessageType.JobAdd
            End If
            ' A read receipt whose text starts with "@" becomes "Old Message". Such a line never
            ' creates a row in either grid; it can only update one that already exists.
            If MessageType = APRSlib2.MessageType.MessageRead And Mid$(MessageText, 1, 1) = "@" Then
                MessageText = "Old Message"
            End If
            'ADD THE JOB IF IT DOES NOT EXIST
            If Len(MessageID) = 14 Then MessageID = MessageID + " "
            ' An ID or sequence of exactly 14 characters gets a trailing space, so it matches the
            ' 15-character IDs built with Mid$(...,1,15). Example: "1000000000M110" is stored as
            ' "1000000000M110 ".
            If Len(MessageSeq) = 14 Then MessageSeq = MessageSeq + " "
            Dirty = 0 ' Display New Job Flag
            With axvaJobQueue
                ' A match on either ID or sequence jumps to Jobisthere with Row still on the
                ' matching row, so that row is updated in place.
                For row = 1 To .MaxRows
                    .Row = row
                    .Col = JobQueue_MessageID
                    If .Value = MessageID Or .Value = MessageSeq Then GoTo Jobisthere
                Next row
                ' Only new lines addressed to this station, and not old messages, get a My Job
                ' row. Everything else goes straight to the All Jobs grid.
                If ToCall = myCall Then
                    If MessageText <> "Old Message" Then
                        ' The beep sounds only when a new My Job row is created, not when an
                        ' existing row is updated.
                        Beep()
                        .MaxRows = .MaxRows + 1
                        .Row = 1
                        .Action = 7   'Add Row
                        .Row = 1
                    Else
                        GoTo alljobbit
                    End If
                Else
                    GoTo alljobbit
                End If
' From this label Row is either the new row 1 or the matching row. Each identity cell is written
' only when empty, so later messages never overwrite the original sender, recipient or text.
Jobisthere:     .Col = JobQueue_FromCall
                If Len(.Value) = 0 Then
                    .Value = FromCall
                    Dirty = -1
                End If
                .Col = JobQueue_ToCall
                If Len(.Value) = 0 Then
                    .Value = ToCall
                    Dirty = -1
                End If
                .Col = JobQueue_Message
                If Len(MessageText) Then
                    If Len(.Value) = 0 Then
                        .Value = MessageText
                        Dirty = -1
                    Else
                        ' When the row already has text, MessageText takes the stored value, so
                        ' the popup quotes the original job text rather than an accept or complete
                        ' message.
                        MessageText = .Value
                    End If
                Else
                    MessageText = .Value
                End If
                .Col = JobQueue_MessageID
                ' The ID column takes MessageID when one is given, otherwise MessageSeq. Both are
                ' compared in the search loops above.
                If Len(MessageID) Then
                    If Len(.Value) = 0 Then
                        .Value = MessageID
                        Dirty = -1
                    End If
                Else
                    If Len(.Value) = 0 Then
                        .Value = MessageSeq
                        Dirty = -1
                    End If
                End If

                'Message QUEUE
                .Col = JobQueue_Expiry
                ' Expiry is blanked on every update.
                .Value = ""

                'Which MESSAGETYPE is it ? AND Which Columns have to be filled in?
                .Col = JobQueue_ack
                ' A type whose description is "NULL" is stored as "JOB". Any other type replaces
                ' the stored description, so a JobAdd row turns into an Accept, Decline or
                ' Complete row as those messages arrive.
                If MessageQueue.MessageTypeToDescription(MessageType) = "NULL" Then  'A JOB Has been requested : 
                    If .Value <> "JOB" Then
                        .Value = "JOB"
                        Dirty = -1
                    End If
                Else ' Change the type of Job to whatever has been changed.?
                    If MessageQueue.MessageTypeToDescription(MessageType) <> .Value Then
                        .Value = MessageQueue.MessageTypeToDescription(MessageType)
                        Dirty = -1
                    End If
                End If

                Select Case MessageType
                    Case APRSlib2.MessageType.JobDecline, APRSlib2.MessageType.JobComplete
                        .Col = JobQueue_Accept
                        ' CellType 7 with TypeButtonText makes a cell a button. CellType 1 turns
                        ' the Accept and Decline buttons off once a job is declined or complete,
                        ' leaving only Clear in the Done column.
                        .CellType = 1
                        .Col = JobQueue_Done
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Clear"
                        .Text = "Clear"
                        .Col = JobQueue_Decline
                        .CellType = 1
                    Case APRSlib2.MessageType.JobAccept, APRSlib2.MessageType.JobAdd
                        .Col = JobQueue_Accept
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Accept"
                        .Col = JobQueue_Decline
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Decline"
                        .Col = JobQueue_Done
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Done"
                    ' For person-to-person messages and read receipts, the Accept column becomes
                    ' Reply and Done becomes Delete. The Decline cell is left as it was.
                    Case APRSlib2.MessageType.P2PMessage, APRSlib2.MessageType.MessageRead
                        .Col = JobQueue_Accept
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Reply"
                        .Col = JobQueue_Done
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Delete"
                End Select
                ' The Action column is always rewritten to "CLICK HERE".
                .Col = JobQueue_Action
                .Value = "CLICK HERE"


' Every call reaches this label, whether or not the My Job grid was touched.
alljobbit:  'Also Display the thing on the All JOB QUEU
            End With
            With AxvaAllJobQueue
                ' All Jobs is searched in column 4, which holds the ID as in the My Job grid.
                For row = 1 To .MaxRows
                    .Row = row
                    .Col = 4
                    rownumber = .Value
                    If .Value = MessageID Or .Value = MessageSeq Then GoTo Alljobsbit
                Next row
                ' An old message with no existing All Jobs row adds nothing and jumps to the popup
                ' check, where Dirty reflects only changes made to the My Job grid.
                If MessageText = "Old Message" Then GoTo Alljobsbit1
                .MaxRows = .MaxRows + 1
                .Row = 1
                .Action = 7   'Add Row
                .Row = 1
' Same fill-only-when-blank rule as the My Job grid, using the literal column numbers 1 to 10.
Alljobsbit:     .Col = 1
                If Len(.Value) = 0 Then
                    .Value = FromCall
                    Dirty = -1
                End If
                .Col = 2
                If Len(.Value) = 0 Then
                    .Value = ToCall
                    Dirty = -1
                End If
                .Col = 3
                If Len(MessageText) Then
                    If Len(.Value) = 0 Then
                        .Value = MessageText
                        Dirty = -1
                    Else
                        MessageText = .Value
                    End If
                Else
                    MessageText = .Value
                End If
                .Col = 4
                If Len(MessageID) Then
                    If Len(.Value) = 0 Then
                        .Value = MessageID
                        Dirty = -1
                    End If
                Else
                    If Len(.Value) = 0 Then
                        .Value = MessageSeq
                        Dirty = -1
                    End If
                End If

                'Message QUEUE
                .Col = 5
                .Value = ""

                'Which MESSAGETYPE is it ? AND Which Columns have to be filled in?
                .Col = 6
                If MessageQueue.MessageTypeToDescription(MessageType) = "NULL" Then  'A JOB Has been requested : 
                    If .Value <> "JOB" Then
                        .Value = "JOB"
                        Dirty = -1
                    End If
                Else ' Change the type of Job to whatever has been changed.?
                    If MessageQueue.MessageTypeToDescription(MessageType) <> .Value Then
                        .Value = MessageQueue.MessageTypeToDescription(MessageType)
                        Dirty = -1
                    End If
                End If

                ' In All Jobs, new and accepted jobs offer Reassign (column 8) and Delete (column
                ' 9), with no button in column 7. Declined or completed jobs keep only Clear. Read
                ' receipts match no case, so their buttons stay as they were.
                Select Case MessageType
                    Case APRSlib2.MessageType.JobDecline, APRSlib2.MessageType.JobComplete
                        .Col = 7
                        .CellType = 1
                        .Col = 9
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Clear"
                        .Text = "Clear"
                        .Col = 8
                        .CellType = 1
                    Case APRSlib2.MessageType.JobAdd, APRSlib2.MessageType.JobAccept
                        .Col = 7
                        .CellType = 1
                        .Col = 8
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Reassign"
                        .Col = 9
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Delete"
                    ' A person-to-person message gets Reply in column 7 and Delete in column 9.
                    Case APRSlib2.MessageType.P2PMessage
                        .Col = 7
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Reply"
                        .Col = 9
                        .CellType = 7
                        .TypeButtonType = 0
                        .TypeButtonText = "Delete"
                End Select
                .Col = 10
                .Value = "CLICK HERE"
            End With
        End SyncLock
        'Display a message box with this information on it
Alljobsbit1:
        ' The popup text is chosen from the type description in column 6 of whichever All Jobs row
        ' was last written. Its own lines addressed to another station make no popup. Example with
        ' myCall "A": From A to B gives none, From B to C and From A to A both give one.
        If Dirty Then
            'Construct Message :
            With AxvaAllJobQueue
                .Col = 6
                di = .Text
                Select Case di
                    Case MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobAdd)
                        'New Job received from Vehicle4 to Vehicle3
                        'why is frommecall ToCall???
                        If (FromCall <> myCall) Or ToCall = myCall Then
                            tempstr = "New Job received from " + FromCall + " to " + ToCall + vbCrLf
                            tempstr = tempstr + """" + MessageText + """"
                        End If
                    Case MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobAccept)
                        'M110 - 3 has just ACCEPTED the job from M110 - 2
                        If (FromCall <> myCall) Or ToCall = myCall Then
                            tempstr = FromCall + " has just ACCEPTED the job from " + ToCall + vbCrLf
                            tempstr = tempstr + """" + MessageText + """"
                        End If
                    Case MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobDecline)
                        'M110 - 3 has just DECLINED the job from M110 - 2
                        If (FromCall <> myCall) Or ToCall = myCall Then
                            tempstr = FromCall + " has just DECLINED the job from " + ToCall + vbCrLf
                            tempstr = tempstr + """" + MessageText + """"
                        End If
                    Case MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobComplete)
                        'M110 - 3 has just FINISHED the job from M110 - 2
                        If (FromCall <> myCall) Or ToCall = myCall Then
                            tempstr = FromCall + " has just FINISHED the job from " + ToCall + vbCrLf
                            tempstr = tempstr + """" + MessageText + """"
                        End If
                    Case MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.P2PMessage)
                        'M110 - 3 has just sent a P2P Message to M110 - 0
                        If (FromCall <> myCall) Or ToCall = myCall Then
                            tempstr = FromCall + " has just sent a P2P Message to " + ToCall + vbCrLf
                            tempstr = tempstr + """" + MessageText + """"
                        End If
                    Case MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.MessageRead)
                        'M110 - 3 has just read a P2P Message from M110 - 0
                        If (FromCall <> myCall) Or ToCall = myCall Then
                            tempstr = FromCall + " has just read a P2P Message from " + ToCall + vbCrLf
                            tempstr = tempstr + """" + MessageText + """"
                        End If
                    Case Else
                        If (FromCall <> myCall) Or ToCall = myCall Then
                            tempstr = ToCall + " has just read a P2P Message from " + FromCall + vbCrLf
                            tempstr = tempstr + """" + MessageText + """"
                        End If
                End Select
            End With
            ' With no text chosen, for example for this station's own lines to others, no box is
            ' shown. Otherwise a non-modal myMessageBox appears.
            If Len(tempstr) > 0 Then
                MessageBox = New myMessageBox()
                MessageBox.Create(tempstr, "New Message")
                MessageBox.Show()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds a callsign to ListVehicles unless an equal item is already there. That list feeds both
    ''' combo boxes and the reassign dialog.
    ''' </summary>
    Private Sub AddUser(ByVal NewUser As String)
        Dim x As Integer
        With ListVehicles
            For x = 0 To .Items.Count - 1
                If .Items(x) = NewUser Then Exit Sub
            Next x
            .Items.Add(NewUser)
        End With
    End Sub
    ''' <summary>
    ''' Takes the first complete line from InputText, shows it, decodes it and acts on it, then
    ''' calls itself until the buffer is empty or a line leaves early.
    ''' </summary>
    Private Sub BuildString()
        Dim x As Integer
        Dim t As String
        Dim o As APRSlib2

        If Len(InputText.Text) = 0 Then Exit Sub

        ' Picks whichever of CR or LF comes first. When one is missing its position is 0, and the
        ' next line falls back to the other. Example: "AB" CR LF "CD" LF gives x = 3 and the line
        ' "AB". The leftover LF then gives an empty line on the recursive pass.
        If InStr(InputText.Text, vbLf) > InStr(InputText.Text, Chr(13)) Then
            x = InStr(InputText.Text, Chr(13))
        Else
            x = InStr(InputText.Text, vbLf)
        End If
        If x = 0 Then x = Math.Max(InStr(InputText.Text, vbLf), InStr(InputText.Text, Chr(13)))
        ' No terminator yet means a partial line. It stays in InputText until ReceiveLines appends
        ' the rest.
        If x = 0 Then Exit Sub

        ' The terminator itself is dropped from both the line and the remaining buffer.
        t = Mid$(InputText.Text, 1, x - 1)
        If Len(InputText.Text) > x Then
            InputText.Text = Mid$(InputText.Text, x + 1)
        Else
            InputText.Text = ""
        End If
        ' Every line, including ones that are not acted on, goes to the incoming display.
        DisplayText(t)

        ' Lines shorter than five characters are only displayed.
        If Len(t) >= 5 Then
            o = New APRSlib2()
            With o : .aprs_decode(t)

                ' Check the Location REPORTS
                If InStr(t, ":") = 0 Then Exit Sub
                ' Only lines with a "U" right after the first colon are acted on. An early Exit
                ' Sub here also skips the recursive call at the end, so the lines still buffered
                ' wait for the next tick.
                If Mid$(t, InStr(t, ":") + 1, 1) <> "U" Then Exit Sub
                ' When the third character after the colon is a space, the line is handled only as
                ' an acknowledgement: the matching outgoing row is removed, and no job or
                ' live-message update follows.
                If Mid$(t, InStr(t, ":") + 3, 1) = " " Then
                    DeleteFromOutgoingList(.APRSPacketMessageTo, .APRSPacketMessageFrom, .APRSPacketMessageSeq)
                Else
                    ' Does this Line require any ACTION?
                    If .APRSMessageGood Or .APRSPositionGood Then
                        Select Case .APRSPacketMessageType
                            ' For JobAdd the type handed to dojob is the character code of the job
                            ' result field, not the packet type. A Null result becomes JobAdd
                            ' inside dojob.
                            Case APRSlib2.MessageType.JobAdd
                                'Job has NOT been entered, but has been assigned towards me. In which case a JOB request is automatically sent back to the sender
                                Me.dojob(.APRSPacketMessageFrom, .APRSPacketMessageTo, Asc(.APRSPacketMessageJobResult), .APRSPacketMessageText, .APRSPacketMessageJobID, .APRSPacketMessageSeq)

                            Case APRSlib2.MessageType.JobDecline, APRSlib2.MessageType.JobComplete
                                'Delete off the JOB if it has been found
                                Me.dojob(.APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageType, .APRSPacketMessageText, .APRSPacketMessageJobID, .APRSPacketMessageSeq)
                            Case APRSlib2.MessageType.JobAccept
                                'Add Job (if does Not exist) and set it to Status==#ACCEPTED#
                                Me.dojob(.APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageType, .APRSPacketMessageText, .APRSPacketMessageJobID, .APRSPacketMessageSeq)
                            Case APRSlib2.MessageType.MessageRead
                                'Add Job (if does Not exist) and set it to Status==#DISPLAYED#
                                Me.dojob(.APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageType, .APRSPacketMessageText, .APRSPacketMessageJobID, .APRSPacketMessageSeq)
                            Case APRSlib2.MessageType.P2PMessage
                                'Add Job (if does Not exist) and set it to Status==#DISPLAYED#
                                Me.dojob(.APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageType, .APRSPacketMessageText, .APRSPacketMessageJobID, .APRSPacketMessageSeq)
                                ' An incoming person-to-person message is answered with a read
                                ' receipt to its sender, queued every 30 seconds after an offset
                                ' of 3. The receipt text is up to 32 characters starting three
                                ' after the colon, plus a space, with From and To swapped.
                                Me.MessageQueue.AddToOutgoing(.APRSPacketMessageFrom, .APRSPacketMessageTo, MessageLib.GenerateMessageLine(.APRSPacketMessageTo, .APRSPacketMessageFrom, APRSlib2.MessageType.MessageRead, .APRSPacketMessageTo, .APRSPacketMessageFrom, Mid$(t, InStr(t, ":") + 3, 32) + " ", ""), "", 0, "", 30, 3)
                            Case APRSlib2.MessageType.JobDelete
                                ' DeleteJobByID takes no lock itself, so this caller holds
                                ' lckJobQueue for it, as the grid click handlers do.
                                SyncLock lckJobQueue ' Does this have to be synclocked?
                                    DeleteJobByID(.APRSPacketMessageJobID)
                                End SyncLock
                            Case APRSlib2.MessageType.UserAdd
                                ' For UserAdd the message text is the callsign to add to the
                                ' vehicle list.
                                AddUser(.APRSPacketMessageText)
                            Case Else
                                'Do nothing
                        End Select

                        ' Acknowledge the Message and remove it from the MessageQueue
                        If (.APRSPacketDest = myCall) And (.APRSPacketMessageType = APRSlib2.MessageType.P2PMessage) Then
                            ' A person-to-person message addressed here also removes the matching
                            ' outgoing row.
                            DeleteFromOutgoingList(.APRSPacketMessageTo, .APRSPacketMessageFrom, .APRSPacketMessageSeq)
                        End If
                        If .APRSPacketDest = myCall Then
                            ' Every good line addressed to this station is passed to MessageQueue
                            ' for acknowledgement, and every good line is then added to the live
                            ' list.
                            Me.MessageQueue.AckMessage(.APRSPacketSource, .APRSPacketDest, .APRSPacketMessageSeq, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageSeq)
                        End If
                        ' Add any message to the LIVE MESSAGE queue for the user to view
                        AddMessageToList(.APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageType, .APRSPacketMessageText, .APRSPacketMessageSeq, .APRSPacketMessageJobID)
                    End If
                End If
            End With
        End If
        ' Each buffered line adds one level of recursion, so a buffer of N complete lines is
        ' drained in N nested calls within one tick.
        If Len(InputText.Text) > 0 Then BuildString()
    End Sub
    Private Sub MarkAsDisconnected()
        Button1.Text = "Connect"
    End Sub
    ''' <summary>
    ''' Keeps the 20 newest lines, each prefixed with "&lt;". Lines of two characters or fewer, such
    ''' as the empty line between CR and LF, are not shown.
    ''' </summary>
    Private Sub DisplayText(ByVal t As String)
        If Len(t) > 2 Then
            IncomingQueue.Items.Add("<" + t)
            Do While IncomingQueue.Items.Count > 20 : IncomingQueue.Items.RemoveAt(0) : Loop
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MessageQueue has to exist before Login_Click below queues its lines through
        ' AddMessageQueue.
        Me.MessageQueue = New MessageQueue(AxvaOutgoingMessageQueue)
        GetRegistrySettings()
        ' Checking the box and then calling the click handler makes it flip to unchecked, so the
        ' form starts with the debug tabs hidden.
        DebugMode.Checked = True
        DebugMode_Click(Nothing, Nothing)
        myCall = settingUserCallsign
        TabControl1.SelectedTab = Login
        ' Passing Nothing as the event args queues the login lines without the "Done" box.
        Login_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Walks the outgoing queue and sends every row that is due. A row is due when Send At is
    ''' blank or in the past. Its next send time becomes now plus Send Every seconds. Example:
    ''' SendEvery 60 sent at 10:00:00 is due again at 10:01:00.
    ''' </summary>
    Private Sub Tick_Part3()
        Dim count As Integer
        Dim time As Integer
        Dim AckMode As String
        Dim CallsignDirty As Integer = 0

        ' Leaves early on an empty grid because the Do loop runs its body once before testing the
        ' row count.
        If AxvaOutgoingMessageQueue.MaxRows = 0 Then Exit Sub

        SyncLock lckMessagequeue
            With AxvaOutgoingMessageQueue
                count = 1
                Do
                    .Row = count
                    .Col = MessageQueue_SendEvery
                    ' Send Every must hold a whole number of seconds.
                    time = CType(.Value, Integer)
                    .Col = MessageQueue_SendAt
                    ' OrElse keeps CDate from seeing a blank cell. A blank Send At makes the row
                    ' due at once.
                    If Len(.Value) = 0 OrElse (CDate(.Value) <= Now()) Then
                        ' The next due time is written before the send, so a row is rescheduled
                        ' even when Send fails.
                        .Value = Now().AddSeconds(time)
                        .Col = MessageQueue_Message
                        Send(.Value)
                        CallsignDirty = 1
                        .Col = MessageQueue_Ack
                        AckMode = .Value
                        ' An acknowledged row is sent once more when it next falls due and is then
                        ' deleted.
                        If Len(AckMode) Then
                            .Row = count : .Row2 = count
                            .Action = RalraNo.ActionConstants.ActionDeleteRow
                            ' The row count is stepped back because the following row moves up
                            ' into this position. The loop test re-reads MaxRows after each
                            ' deletion.
                            count = count - 1
                            .MaxRows = .MaxRows - 1
                        End If
                    End If
                    count = count + 1
                Loop While count <= .MaxRows
            End With
        End SyncLock
        If CallsignDirty = 1 Then
            ' Set only when at least one row was sent on this pass.
            NextCallsignSendAt = Now().AddSeconds(17)
        End If
    End Sub

    'In PART 2 we connect to Smart Connect and Start Sending and
    '   receiving from SmartConnect
    Private Sub Tick_Part2()
        ' Without this guard, a tick that fires during a long pass (a blocking connect, deep
        ' recursion in BuildString) would run the whole cycle again.
        If InTick = -1 Then Exit Sub 'This protects the part 2 tick from clashing with itself
        InTick = -1
        ' The order matters: connect first, then process incoming lines so that acknowledgements
        ' remove outgoing rows, and only then resend, so an acknowledged line is not sent again in
        ' the same tick.
        OpenNetworkConnection()
        'Translate Incoming MSGS And Take ACTIONS based on them.
        BuildString()
        'SEND MSG's from QUEUE to SmartConnect
        Tick_Part3()
        InTick = 0
    End Sub

    ''' <summary>
    ''' Reconnects only when the stream cannot be read. A failed connect is swallowed, and the next
    ''' tick tries again.
    ''' </summary>
    Private Sub OpenNetworkConnection()
        Try
            ' Runs on every tick while the stream cannot be read. Each time a connect succeeds,
            ' a Null line is queued, to be sent every 10 seconds after an offset of 4.
            If Not ClientTCP.Stream.CanRead() Then
                MarkAsDisconnected()
                Try
                    ' The receive size is set before connecting and matches the marData buffer
                    ' that the receive loop reuses.
                    ClientTCP.ReceiveBufferSize = 1024 'Global + set at compile time
                    ClientTCP.Connect("localhost", 5001)
                    ClientTCP.BeginReceive(marData)
                    Button1.Text = "Connected"

                    Dim MessageLine As String
                    MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.Null, myCall, ToCall, myCall, "000000000000000")
                    ' Queued through the same outgoing grid as user messages, so it is sent by
                    ' Tick_Part3 like any other row.
                    AddMessageQueue(MessageLine, 10, 4)
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            ' Reached when the readability check itself throws. The client is closed so the next
            ' tick starts from a fresh connect.
            If Not ClientTCP.Stream Is Nothing Then ClientTCP.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Manual reconnect. It does the same as the timer path and returns at once when the stream is
    ''' already readable.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenNetworkConnection()
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            netStream.Close()
            ClientTCP.Close()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region

    'Returns TRUE if message added OK to messagequeue
    Public Function AddMessageQueue(ByVal MessageLine As String, ByVal SendEvery As Integer, ByVal InitialOffset As Integer) As Integer
        ' Decodes the finished line to recover its To, From and sequence fields and hands them
        ' with the line to MessageQueue.AddToOutgoing, along with the resend period and first-send
        ' offset in seconds.
        Dim tempMessage As APRSlib2 = New APRSlib2()
        With tempMessage
            .aprs_decode(MessageLine)
            MessageQueue.AddToOutgoing(.APRSPacketMessageTo, .APRSPacketMessageFrom, MessageLine, .APRSPacketMessageSeq, 0, "", SendEvery, InitialOffset)
        End With
        ' Always returns -1, which is True in VB, whatever the decode or queue step did.
        Return -1
    End Function

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim NewForm As New frmMessageEntry
        ' The entry form gets a reference to this form through SetParent.
        NewForm.SetParent = Me
        NewForm.Show()
    End Sub

    ''' <summary>
    ''' The timer is the only regular caller of the connect, receive-processing and send cycle.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Tick_Part2()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim NewCall As String

        NewCall = InputBox("Please enter the UNIQUE callsign for this station", "iMessafe from Contoso Labs", settingUserCallsign)
        ' An empty answer, which InputBox also returns on Cancel, keeps the old callsign. A new
        ' one is saved to the registry but is not re-announced until the login lines are queued
        ' again.
        If NewCall.Length > 0 Then
            SaveSetting("iMessage", "User", "Callsign", NewCall)
            settingUserCallsign = NewCall
        End If
        myCall = settingUserCallsign
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim MessageLine As String
        ' The list choice is sent as one printable character: index 0 gives "!", index 1 gives a
        ' double quote. With nothing selected the index is -1, which gives a space.
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, iMessage.APRSlib2.MessageType.BinLift, myCall, ToCall, Chr(ListBox1.SelectedIndex + 33) + TextBox1.Text, 0)
        AddMessageQueue(MessageLine, 15, 2)
        MsgBox("Done")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim MessageLine As String
        ' Builds fixed-width fields by padding and cutting to 6, 7, 5 and 8 characters, plus one
        ' character for the list choice, 27 in all. Example: "AB" in TextBox2 becomes "AB"
        ' followed by four spaces.
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.FuelPurchase, myCall, ToCall, Mid$(TextBox2.Text + "      ", 1, 6) + Mid$(TextBox3.Text + "       ", 1, 7) + Mid$(TextBox4.Text + "     ", 1, 5) + Mid$(TextBox5.Text + "        ", 1, 8) + Chr(ListBox2.SelectedIndex + 33), 0)

        AddMessageQueue(MessageLine, 60, 2)
        MsgBox("Done")
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim MessageLine As String
        Dim MessageID As String
        ' The ID is seconds since 1970 by the local clock, at least 8 digits, followed by the
        ' callsign and cut to 15 characters. Example: 1000000000 and "M110" give "1000000000M110",
        ' 14 characters, which dojob pads with a space.
        MessageID = Mid$(Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "00000000") + myCall, 1, 15)
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.JobAdd, myCall, ComboBox1.Text, "b" + MessageID + " " + TextBox6.Text, 0)

        AddMessageQueue(MessageLine, 60, 2)
        MsgBox("Done")
        TabControl1.SelectedTab = Login
    End Sub

    Private Sub Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MessageLine As String
        ' Login, get-all-jobs and get-all-users are each resent every 60 seconds. Login gets the
        ' larger first offset, 4 seconds against 2.
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.Login, myCall, ToCall, myCall, 0)
        AddMessageQueue(MessageLine, 60, 4)
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.GetAllJobs, myCall, ToCall, myCall, 0)
        AddMessageQueue(MessageLine, 60, 2)
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.UserGetAll, myCall, ToCall, myCall, 0)
        AddMessageQueue(MessageLine, 60, 2)
        ' e is Nothing when called from frmMain_Load or the Login menu item, so those calls show no
        ' "Done" box.
        If Not e Is Nothing Then
            MsgBox("Done")
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim MessageLine As String
        If Button7.Text = "Make Call" Then
            ' TextBox9 counts Timer2 ticks during a call. On hang-up the count is sent as six
            ' digits, for example 42 as "000042", followed by the dialled number.
            TextBox9.Text = 0 'Clear the Timer: 
            Timer2.Enabled = True
            Button7.Text = "Hang Up"
        Else
            Timer2.Enabled = False
            MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.PhoneCallOut, myCall, ToCall, Format(CType(TextBox9.Text, Integer), "000000") + TextBox8.Text, 0)
            AddMessageQueue(MessageLine, 60, 5)
            Button7.Text = "Make Call"
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim MessageLine As String
        If Button8.Text = "Recieve Call" Then
            TextBox9.Text = 0 'Clear the Timer: 
            Timer2.Enabled = True
            Button8.Text = "Hang Up"
        Else
            Timer2.Enabled = False
            ' The same six-digit tick count is sent, followed by the fixed text "CALLER-ID".
            MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.PhoneCallIn, myCall, ToCall, Format(CType(TextBox9.Text, Integer), "000000") + "CALLER-ID", 0)
            AddMessageQueue(MessageLine, 60, 2)
            Button8.Text = "Recieve Call"
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The box doubles as the counter, so it must hold a whole number or the conversion fails.
        TextBox9.Text = CType(TextBox9.Text, Integer) + 1
    End Sub

    ''' <summary>
    ''' Deletes the first row with this ID from the My Job grid and the first from the All Jobs
    ''' grid. Callers hold lckJobQueue.
    ''' </summary>
    Private Sub DeleteJobByID(ByVal JobID As String)
        Dim a As Integer
        'Job Queue
        With axvaJobQueue
            For a = 1 To .MaxRows
                .Row = a
                .Col = JobQueue_MessageID
                If .Value = JobID Then
                    .Action = RalraNo.ActionConstants.ActionDeleteRow
                    .MaxRows = .MaxRows - 1
                    Exit For
                End If
            Next a
        End With
        With AxvaAllJobQueue
            For a = 1 To .MaxRows
                .Row = a
                .Col = 4
                If .Value = JobID Then
                    .Action = RalraNo.ActionConstants.ActionDeleteRow
                    .MaxRows = .MaxRows - 1
                    Exit Sub
                End If
            Next a
        End With
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim MessageLine As String
        Dim MessageID As String
        'SET UP THE MESSAGE HERE: 
        MessageID = Mid$(Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "00000000") + myCall + "                ", 1, 15)
        ' The P2P tab sends its text as-is to the callsign in ComboBox2, resent every 60 seconds
        ' after a 2-second offset.
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.P2PMessage, myCall, ComboBox2.Text, TextBox10.Text, 0)

        AddMessageQueue(MessageLine, 60, 2)
        MsgBox("Done")
        TabControl1.SelectedTab = Login

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SyncLock lckLiveMessages
            With AxvaLiveMessages
                ' Deletes from the top until no rows remain, holding the live-messages lock.
                While .MaxRows > 0
                    .Row = 1
                    .Action = RalraNo.ActionConstants.ActionDeleteRow
                    .MaxRows = .MaxRows - 1
                End While
            End With
        End SyncLock
    End Sub

    'Pages that TabPageDisplay has removed, by name, so that it can add them back
    Dim HiddenTabPages As New Hashtable

    'Hide away upto an entire TabPage Dynamically
    Private Sub TabPageDisplay(ByVal PageName As String, ByVal Status As Integer)
        ' Status 0 removes the named page and remembers it. Any other value puts a remembered page
        ' back at the end of the tab strip, so tab order can change. Example: hiding then showing
        ' "Phone" moves it to the last position.
        Dim TabPage As System.Windows.Forms.TabPage
        If Status <> 0 AndAlso HiddenTabPages.ContainsKey(PageName) Then
            Me.TabControl1.TabPages.Add(HiddenTabPages(PageName))
            HiddenTabPages.Remove(PageName)
            Exit Sub
        End If
        ' Pages are matched by their Name property, not their caption.
        For Each TabPage In Me.TabControl1.TabPages
            If TabPage.Name = PageName Then
                If Status = 0 Then
                    Me.TabControl1.TabPages.Remove(TabPage)
                    HiddenTabPages(PageName) = TabPage
                Else
                    Me.TabControl1.TabPages.Add(TabPage)
                End If
                Exit For
            End If
        Next TabPage
    End Sub

    Private Sub DebugMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugMode.Click
        ' Checked is flipped by hand here, so each call toggles the debug tabs whatever the box's
        ' state was.
        If DebugMode.Checked = False Then
            DebugMode.Checked = True
            BinLift.Visible = True
            FuelPurchase.Visible = True
            Phone.Visible = True
            HistoricalData.Visible = True
            TabPageDisplay("FuelPurchase", -1)
            TabPageDisplay("Phone", -1)
            TabPageDisplay("HistoricalData", -1)
            TabPageDisplay("BinLift", -1)
            TabPageDisplay("AllUsersPage", -1)
            TabPageDisplay("InQueue", -1)
        Else
            DebugMode.Checked = False
            TabPageDisplay("FuelPurchase", 0)
            TabPageDisplay("Phone", 0)
            TabPageDisplay("HistoricalData", 0)
            TabPageDisplay("BinLift", 0)
            TabPageDisplay("AllUsersPage", 0)
            TabPageDisplay("InQueue", 0)
        End If
    End Sub

#Region "JOBS FUNCTIONALITY [JOBS]"
    Private Sub axvaJobQueue_Advance(ByVal sender As Object, ByVal e As AxRalraNo._DSpreadEvents_AdvanceEvent) Handles axvaJobQueue.Advance

    End Sub
    ''' <summary>
    ''' Runs the button in the clicked My Job row. Accept, Decline and Done send reply lines to the
    ''' row's sender through the outgoing queue, and Decline and some Done clicks also remove the
    ''' job from both grids.
    ''' </summary>
    Private Sub axvaJobQueue_ClickEvent(ByVal sender As Object, ByVal e As AxRalraNo._DSpreadEvents_ClickEvent) Handles axvaJobQueue.ClickEvent

        Dim lclFromCall As String
        Dim lclMessageText As String
        Dim lclMessageID As String
        Dim lclMessage As String
        Dim TypeDescription As String
        SyncLock lckJobQueue
            With axvaJobQueue

                ' Selecting the clicked cell fixes Row for the reads below. Only Col changes after
                ' this.
                .Col = e.col : .Row = e.row
                .Col = JobQueue_FromCall : lclFromCall = .Value
                .Col = JobQueue_MessageID : lclMessageID = .Value() 'identity of the SENDER
                .Col = JobQueue_Message : lclMessageText = .Value

                'Set Up The message : 
                .Col = e.col
                Select Case e.col
                    Case JobQueue_Accept

                        .Col = JobQueue_ack : TypeDescription = .Text

                        ' Accept does nothing on a completed job. On a message it acts as Reply,
                        ' filling the P2P tab with the text and sender.
                        If TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobComplete) Then
                            .Col = JobQueue_ack
                        ElseIf (TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.MessageRead)) OrElse (TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.P2PMessage)) Then
                            TextBox10.Text = lclMessageText
                            ComboBox2.Text = lclFromCall
                            TabControl1.SelectedTab = P2Ptab
                        Else
                            'Send the message : 
                            lclMessage = MessageLib.GenerateMessageLine(myCall, ToCall, iMessage.APRSlib2.MessageType.JobAccept, myCall, lclFromCall, lclMessageID, 0)
                            ' The accept goes to the row's sender with the row ID as its text, and
                            ' the row is marked accepted at once without waiting for a reply.
                            AddMessageQueue(lclMessage, 60, 2)
                            .Col = JobQueue_ack : .Value = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobAccept)
                        End If

                    Case JobQueue_Decline  'Decline

                        lclMessage = MessageLib.GenerateMessageLine(myCall, ToCall, iMessage.APRSlib2.MessageType.JobDecline, myCall, lclFromCall, lclMessageID, 0)
                        AddMessageQueue(lclMessage, 60, 2)
                        ' A decline is queued and the job is dropped from both grids straight
                        ' away.
                        DeleteJobByID(lclMessageID)

                    Case JobQueue_Done  'Done

                        .Col = JobQueue_ack : TypeDescription = .Text

                        ' Done on a row that is already finished, declined or a message only
                        ' clears it. On an open job it sends JobComplete, and the row stays until
                        ' the reply updates it.
                        If TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobComplete) Or TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.MessageRead) Or TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.P2PMessage) Or TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobDecline) Then
                            'Clear the job to the (alljobs) queue if already complete - or P2P
                            DeleteJobByID(lclMessageID)
                        Else
                            lclMessage = MessageLib.GenerateMessageLine(myCall, ToCall, iMessage.APRSlib2.MessageType.JobComplete, myCall, lclFromCall, lclMessageID, 0)
                            AddMessageQueue(lclMessage, 60, 2)
                        End If

                End Select
            End With
        End SyncLock

    End Sub

    ''' <summary>
    ''' Runs the button in the clicked All Jobs row: column 7 accepts or replies, column 8
    ''' reassigns, column 9 clears or cancels.
    ''' </summary>
    Private Sub AxvaAllJobQueue_clickEvent(ByVal sender As Object, ByVal e As AxRalraNo._DSpreadEvents_ClickEvent) Handles AxvaAllJobQueue.ClickEvent
        Dim lclFromCall As String
        Dim lclToCall As String
        Dim lclMessageText As String
        Dim lclMessageID As String
        Dim lclMessage As String
        SyncLock lckJobQueue
            With AxvaAllJobQueue()

                .Col = e.col : .Row = e.row

                .Col = 1 : lclFromCall = .Value
                .Col = 2 : lclToCall = .Value
                .Row = e.row : .Col = 4 : lclMessageID = .Value() 'identity of the SENDER
                .Row = e.row : .Col = 3 : lclMessageText = .Value

                'Arranung the messages to be sent as a response of taking an ACTION on A JOB`
                .Row = e.row
                .Col = e.col
                Select Case .Col
                    ' Same rules as Accept in the My Job grid, except that the accept is sent to
                    ' the row's recipient (column 2) in both destination positions.
                    Case 7
                        Dim TypeDescription As String
                        .Col = 6 : TypeDescription = .Text
                        If TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobComplete) Then
                            .Col = 6
                        ElseIf (TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.MessageRead)) OrElse (TypeDescription = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.P2PMessage)) Then
                            TextBox10.Text = lclMessageText
                            ComboBox2.Text = lclFromCall
                            TabControl1.SelectedTab = P2Ptab
                        Else
                            lclMessage = MessageLib.GenerateMessageLine(myCall, lclToCall, iMessage.APRSlib2.MessageType.JobAccept, myCall, lclToCall, lclMessageID, 0)
                            AddMessageQueue(lclMessage, 60, 2)
                            .Col = 6 : .Value = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobAccept)
                        End If

                    Case 8 ' Reassign the Job
                        ' The reassign dialog gets Cancel, Delete and every known vehicle, then
                        ' the row's sender, ID and text, and is shown modally.
                        If frmReassign Is Nothing Then frmReassign = New frmReassign()
                        frmReassign.SetParent = Me
                        frmReassign.ListClear()
                        frmReassign.ListAdd("Cancel")
                        frmReassign.ListAdd("Delete")
                        With ListVehicles
                            Dim i As Integer
                            For i = 0 To .Items.Count - 1
                                frmReassign.ListAdd(.Items.Item(i))
                            Next
                        End With
                        frmReassign.ListInit(lclFromCall, lclMessageID, lclMessageText)
                        frmReassign.ShowDialog()

                    Case 9 ' Button 3 = Done

                        ' Column 6 holds the type description written by dojob or ReAssignJobTO.
                        .Col = 6
                        '[a] If the job is P2P/or complete already? Delete the job off the Main Queue
                        If (.Text = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobComplete)) Or (.Text = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.MessageRead)) Or (.Text = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.P2PMessage)) Or _
                        (.Text = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobDelete)) Or (.Text = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobDecline)) Then

                            DeleteJobByID(lclMessageID)

                        Else
                            ' Canceling an open job reuses ReAssignJobTO with "DELETE", which
                            ' sends the undo and delete lines but no new job.
                            ReAssignJobTO("DELETE", lclToCall, lclMessageID, lclMessageText)
                        End If


                End Select
            End With
        End SyncLock


    End Sub
    ''' <summary>
    ''' Withdraws a job from its current holder and optionally gives it to another vehicle. It sends
    ''' an "UNDO:" message and a JobDelete to myfromcall, turns the All Jobs row into a deleted row
    ''' with only Clear, and, unless newtocall is "DELETE", sends a new JobAdd with a fresh ID and
    ''' "RE:" before the text.
    ''' </summary>
    Public Sub ReAssignJobTO(ByVal newtocall As String, ByVal myfromcall As String, ByVal mymessageid As String, ByVal mymessage As String)
        '### 1. SEND BACK TO THE JOB FROMCALL A MESSAGE THAT THE JOB HAS BEEN UNDONE :
        Dim i As Integer
        Dim tempmsg As String
        Dim MessageLine As String
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, iMessage.APRSlib2.MessageType.P2PMessage, myCall, myfromcall, "UNDO: " + mymessage, "")
        ' The undo text carries the original message so the old holder can tell which job was
        ' withdrawn.
        AddMessageQueue(MessageLine, 60, 2)
        '### 2. SEND A MESSAGE TO OFF OF THE JOB
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, iMessage.APRSlib2.MessageType.JobDelete, myCall, myfromcall, mymessageid + " Reassigned", "")
        ' The delete line carries the job ID followed by " Reassigned".
        AddMessageQueue(MessageLine, 60, 2)

        '### 3 REPLACE THE ACTIONS THAT ARE ABLE TO BE TAKEN ON THE ENTRY IN THE PLIVES QUEUE BY THE ORIGINAL FROMCALL - ( TO DELETE )
        With AxvaAllJobQueue
            ' Every row with this ID is updated, not only the first.
            For i = 1 To .MaxRows
                .Col = 4 : .Row = i
                If .Value = mymessageid Then
                    .Col = 6 : .Value = MessageQueue.MessageTypeToDescription(APRSlib2.MessageType.JobDelete)
                    .Col = 7
                    .CellType = 1
                    .Col = 9
                    .CellType = 7
                    .TypeButtonType = 0
                    .TypeButtonText = "Clear"
                    .Text = "Clear"
                    .Col = 8
                    .CellType = 1
                End If
            Next i
        End With

        '####4 IF required ADD the drop of the JOB TO the NEW TOCALL 
        tempmsg = Mid$(Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "00000000") + myCall + "                ", 1, 15)
        ' The comparison ignores case, so "delete" also skips the new job. The fresh ID is padded
        ' with spaces before the cut, so it is always 15 characters.
        If UCase(newtocall) <> "DELETE" Then
            MessageLine = MessageLib.GenerateMessageLine(myCall, newtocall, iMessage.APRSlib2.MessageType.JobAdd, myCall, newtocall, "b" + tempmsg + "RE:" + mymessage, 0)
            AddMessageQueue(MessageLine, 60, 2)
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Tabs are matched by caption, so renaming the Job Request or P2P tab stops their combo
        ' lists from being refreshed from ListVehicles.
        Select Case TabControl1.SelectedTab.Text
            Case "Job Request"
                With ListVehicles
                    Dim i As Integer
                    ComboBox1.Items.Clear()

                    For i = 0 To .Items.Count - 1
                        ComboBox1.Items.Add(.Items.Item(i))
                    Next i
                End With
            Case "P2P"
                With ListVehicles
                    Dim i As Integer
                    ComboBox2.Items.Clear()

                    For i = 0 To .Items.Count - 1
                        ComboBox2.Items.Add(.Items.Item(i))
                    Next i
                End With
        End Select
    End Sub

    Private Sub JobRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobRequest.Click

    End Sub
#End Region

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MessageLine As String
        MessageLine = MessageLib.GenerateMessageLine(myCall, ToCall, APRSlib2.MessageType.PositionReport, myCall, ToCall, "2004010319122315052923E3423422S0000000", 0)

        ' 2004 01 03 19 12 23    150529   23E      3423422S        0000000    -> 

        AddMessageQueue(MessageLine, 60, 2)
    End Sub

    Private Sub AxvaOutgoingMessageQueue_Advance(ByVal sender As Object, ByVal e As AxRalraNo._DSpreadEvents_AdvanceEvent) Handles AxvaOutgoingMessageQueue.Advance

    End Sub

    Private Sub AxvaOutgoingMessageQueue_ClickEvent(ByVal sender As Object, ByVal e As AxRalraNo._DSpreadEvents_ClickEvent) Handles AxvaOutgoingMessageQueue.ClickEvent
        If e.col = MessageQueue_Cancel Then ' Delete the Element Immediately
            With AxvaOutgoingMessageQueue
                .Row = e.row
                .Row2 = e.row
                .Action = RalraNo.ActionConstants.ActionDeleteRow
                ' The guard keeps the row count from going below zero.
                If .MaxRows > 0 Then .MaxRows = .MaxRows - 1
            End With
        End If
    End Sub

    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Empties the live list in one step by setting the row count to 0.
        AxvaLiveMessages.MaxRows = 0
    End Sub

    Private Sub AxvaAllJobQueue_Advance(ByVal sender As Object, ByVal e As AxRalraNo._DSpreadEvents_AdvanceEvent) Handles AxvaAllJobQueue.Advance

    End Sub


    Private Sub BinLift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BinLift.Click
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Login_Click(Nothing, Nothing)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' These buttons only switch the visible tab.
        TabControl1.SelectedTab = P2Ptab
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        TabControl1.SelectedTab = JobRequest
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        TabControl1.SelectedTab = MyJobQueue
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        TabControl1.SelectedTab = AllJobsQueue
    End Sub

    Private Sub Login_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Login.Click

    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The division gives a Double that VB rounds to even when it is stored. Example: width 801
        ' and box 200 give 300.5, so Left becomes 300.
        Me.GroupBox1.Left = (Me.Width - Me.GroupBox1.Width) / 2
        Me.GroupBox1.Top = (Me.Height - Me.GroupBox1.Height) / 2
    End Sub
End Class
