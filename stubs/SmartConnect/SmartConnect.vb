' Stand-in for the SmartConnect server that every iMessage station talks to on localhost:5001.
' The real server is not part of this code and cannot be had. This one is written from what the
' stations do with the lines they receive (frmMain.BuildString, dojob, DeleteFromOutgoingList,
' AddUser) and from MessageQueue.ProcessLine, and it keeps everything in memory only.
' It reads and builds lines with the program's own APRSlib2 and MessageLib.
'   Usage: SmartConnect.exe [port]      (port 5001 unless given)
' Prints "< line" for each line received and "> line" for each line sent.
Module SmartConnect

    Private Class Station
        Public Client As TcpClient
        Public Stream As NetworkStream
        Public CallSign As String = ""
    End Class

    Private Class Job
        Public ID, Creator, Recipient, Text As String
        Public Status As APRSlib2.MessageType = APRSlib2.MessageType.JobAdd
        Public Open As Boolean = True
    End Class

    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    ' Guards everything below, and every write to a socket.
    Private ReadOnly Gate As New Object
    Private ReadOnly ByCall As New Dictionary(Of String, Station)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Known As New List(Of String)
    Private ReadOnly Waiting As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Jobs As New List(Of Job)
    Private ReadOnly Seen As New HashSet(Of String)

    Sub Main(ByVal args As String())
        Dim port As Integer = 5001
        If args.Length > 0 Then port = CInt(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SmartConnect stand-in listening on localhost:" & port)
        Do
            Dim s As New Station With {.Client = listener.AcceptTcpClient()}
            s.Stream = s.Client.GetStream()
            s.Stream.WriteTimeout = 5000
            Console.WriteLine("+ connection from " & s.Client.Client.RemoteEndPoint.ToString())
            Dim t As New Thread(Sub() Serve(s)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal s As Station)
        Dim reader As New StreamReader(s.Stream, Latin1)
        Dim line As String
        Do
            Try
                line = reader.ReadLine()
            Catch ex As Exception
                line = Nothing
            End Try
            If line Is Nothing Then Exit Do
            Try
                If line.Length > 0 Then Handle(s, line)
            Catch ex As Exception
                Console.WriteLine("! " & ex.Message)
            End Try
        Loop
        SyncLock Gate
            Drop(s)
        End SyncLock
    End Sub

    Private Sub Handle(ByVal s As Station, ByVal line As String)
        Dim d As New APRSlib2()
        d.aprs_decode(line)
        SyncLock Gate
            Console.WriteLine("< " & line)
            If Not d.APRSMessageGood Then Return
            ' The hop source is the sender's callsign (for the stations' own lines it equals
            ' MessageFrom; a read receipt's hop is "B>A:" but still comes from B).
            Dim from As String = d.APRSPacketSource
            Dim toCall As String = d.APRSPacketMessageTo
            If Not d.APRSPacketMessageAck Then
                Write(s, GenerateMessageLine("ISERV", from, APRSlib2.MessageType.Ack, d.APRSPacketMessageFrom, toCall, "ACK", d.APRSPacketMessageSeq))
            End If
            Bind(s, from)
            If d.APRSPacketMessageAck Then Return ' the stations' own acknowledgements end here

            Select Case d.APRSPacketMessageType
                Case APRSlib2.MessageType.UserGetAll
                    For Each k As String In Known
                        Write(s, GenerateMessageLine("ISERV", from, APRSlib2.MessageType.UserAdd, "ISERV", from, k, 0))
                    Next
                Case APRSlib2.MessageType.GetAllJobs
                    For Each j As Job In Jobs
                        If j.Open AndAlso Same(j.Recipient, from) Then
                            Write(s, GenerateMessageLine("ISERVD", from, APRSlib2.MessageType.JobAdd, j.Creator, from, Chr(j.Status) & j.ID & " " & j.Text, 0))
                        End If
                    Next
                Case APRSlib2.MessageType.JobAdd
                    If ToServer(toCall) OrElse Not Fresh(d) Then Return
                    If FindJob(d.APRSPacketMessageJobID) Is Nothing Then
                        Jobs.Add(New Job With {.ID = d.APRSPacketMessageJobID, .Creator = d.APRSPacketMessageFrom, .Recipient = toCall, .Text = d.APRSPacketMessageText})
                    End If
                    Deliver(toCall, from, line)
                Case APRSlib2.MessageType.JobAccept, APRSlib2.MessageType.JobDecline, APRSlib2.MessageType.JobComplete, APRSlib2.MessageType.JobDelete
                    If Not Fresh(d) Then Return
                    Dim j As Job = FindJob(d.APRSPacketMessageJobID)
                    If j IsNot Nothing AndAlso j.Open Then
                        j.Status = d.APRSPacketMessageType
                        j.Open = (j.Status = APRSlib2.MessageType.JobAccept)
                    End If
                    ' Stations address these to ISERV with only the job ID: they go to the job's
                    ' other party. Ones addressed to a station (All Jobs grid, reassign) go there.
                    If ToServer(toCall) AndAlso j IsNot Nothing Then toCall = If(Same(from, j.Recipient), j.Creator, j.Recipient)
                    If Not ToServer(toCall) Then Deliver(toCall, from, line)
                Case Else
                    ' Login (Bind registered it), Null, fuel, bin lift, phone and position lines
                    ' are addressed to ISERV and only acknowledged; P2P and read receipts go on.
                    If Not ToServer(toCall) AndAlso Fresh(d) Then Deliver(toCall, from, line)
            End Select
        End SyncLock
    End Sub

    ' Knows the connection by the callsign it sends from (it may change), and hands over any
    ' lines kept for that callsign. The caller holds Gate.
    Private Sub Bind(ByVal s As Station, ByVal callSign As String)
        If Not Same(s.CallSign, callSign) Then
            Unmap(s)
            s.CallSign = callSign
            Console.WriteLine("  connection is " & callSign)
        End If
        ByCall(callSign) = s
        If Not Known.Exists(Function(k) Same(k, callSign)) Then Known.Add(callSign)
        Dim kept As List(Of String) = Nothing
        If Waiting.TryGetValue(callSign, kept) Then
            Waiting.Remove(callSign)
            For Each l As String In kept
                Deliver(callSign, "", l)
            Next
        End If
    End Sub

    ' Sends the line on with the hop rewritten to "ISERV>toCall:"; a station that is not
    ' connected (or whose connection fails) gets it when it next sends. The caller holds Gate.
    Private Sub Deliver(ByVal toCall As String, ByVal fromCall As String, ByVal line As String)
        If Same(toCall, fromCall) Then Return
        Dim outLine As String = "ISERV>" & toCall & Mid$(line, InStr(line, ":"))
        Dim s As Station = Nothing
        If ByCall.TryGetValue(toCall, s) AndAlso Write(s, outLine) Then Return
        If Not Waiting.ContainsKey(toCall) Then Waiting(toCall) = New List(Of String)
        Waiting(toCall).Add(outLine)
        Console.WriteLine("  kept for " & toCall & ": " & outLine)
    End Sub

    Private Function Write(ByVal s As Station, ByVal line As String) As Boolean
        If s.Client Is Nothing Then Return False
        Try
            Dim b As Byte() = Latin1.GetBytes(line & vbCrLf)
            s.Stream.Write(b, 0, b.Length)
            Console.WriteLine("> " & line)
            Return True
        Catch ex As Exception
            Drop(s)
            Return False
        End Try
    End Function

    Private Sub Drop(ByVal s As Station)
        If s.Client Is Nothing Then Return
        Console.WriteLine("- connection " & If(s.CallSign = "", "(no callsign)", s.CallSign) & " closed")
        Try
            s.Client.Close()
        Catch ex As Exception
        End Try
        s.Client = Nothing
        Unmap(s)
    End Sub

    Private Sub Unmap(ByVal s As Station)
        Dim cur As Station = Nothing
        If ByCall.TryGetValue(s.CallSign, cur) AndAlso cur Is s Then ByCall.Remove(s.CallSign)
    End Sub

    ' A line sent again because its acknowledgement was lost is acknowledged but not passed on twice.
    Private Function Fresh(ByVal d As APRSlib2) As Boolean
        Return Seen.Add(d.APRSPacketMessageFrom & "|" & d.APRSPacketMessageTo & "|" & d.APRSPacketMessageSeq & "|" & CInt(d.APRSPacketMessageType))
    End Function

    Private Function FindJob(ByVal id As String) As Job
        Return Jobs.Find(Function(j) Trim(j.ID) = Trim(id))
    End Function

    Private Function ToServer(ByVal callSign As String) As Boolean
        Return callSign = "" OrElse Same(callSign, "ISERV") OrElse Same(callSign, "ISERVD")
    End Function

    Private Function Same(ByVal a As String, ByVal b As String) As Boolean
        Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
    End Function
End Module
