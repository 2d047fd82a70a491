Imports System.Collections.Concurrent
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs frmMain as its users run it, against a SmartConnect stand-in on localhost:5001, and reads
''' what a user would see. Each test owns one: Dispose closes every window and the server, and puts
''' the saved callsign back.
''' </summary>
Public Class Station
    Implements IDisposable

    Public ReadOnly ServerLines As New ConcurrentQueue(Of String)
    Private Server As Process
    Private ReadOnly SavedCallsign As String = GetSetting("iMessage", "User", "Callsign", "")

    Public Sub StartServer()
        Dim exe = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Station).Assembly.Location), "../../../../../stubs/SmartConnect/bin/Debug/net48/SmartConnect.exe")
        Server = New Process()
        Server.StartInfo = New ProcessStartInfo("mono", """" + exe + """ 5001") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        AddHandler Server.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then ServerLines.Enqueue(e.Data)
        Server.Start()
        Server.BeginOutputReadLine()
        Assert.True(Pump(10, Function() ServerLines.Count > 0), "SmartConnect did not start")
    End Sub

    Public Sub StopServer()
        If Server Is Nothing Then Exit Sub
        If Not Server.HasExited Then Server.Kill()
        Server.WaitForExit(5000)
        Server.Dispose()
        Server = Nothing
    End Sub

    ''' <summary>
    ''' Opens a window with this callsign saved (none when Nothing), as a user starting the program does.
    ''' </summary>
    Public Function Open(ByVal Callsign As String) As frmMain
        If Callsign Is Nothing Then
            DeleteSetting("iMessage", "User", "Callsign")
        Else
            SaveSetting("iMessage", "User", "Callsign", Callsign)
        End If
        Dim f As New frmMain()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Lets the program run (Timer1 ticks each second) until the condition holds or time is up.
    ''' </summary>
    Public Shared Function Pump(ByVal Seconds As Double, Optional ByVal Until As Func(Of Boolean) = Nothing) As Boolean
        Dim stopAt = Now.AddSeconds(Seconds)
        Do
            Application.DoEvents()
            If Until IsNot Nothing AndAlso Until() Then Return True
            Threading.Thread.Sleep(20)
        Loop While Now < stopAt
        Return Until Is Nothing
    End Function

    ''' <summary>
    ''' Answers the next modal box (MsgBox "Done", an InputBox, the Reassign dialog) once it is
    ''' up: Answer gets the box, and the box is closed unless Answer closed it.
    ''' </summary>
    Public Shared Sub WhenModal(Optional ByVal Answer As Action(Of Form) = Nothing)
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       t.Stop()
                                       t.Dispose()
                                       If Answer IsNot Nothing Then Answer(f)
                                       If f.Visible Then f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Public Shared Function Cell(ByVal Grid As AxRalraNo.AxvaSpread, ByVal Col As Integer, ByVal Row As Integer) As String
        Grid.Row = Row
        Grid.Col = Col
        Return Grid.Value
    End Function

    ''' <summary>
    ''' Every data row of a grid, its cells joined by "|".
    ''' </summary>
    Public Shared Function Rows(ByVal Grid As AxRalraNo.AxvaSpread) As List(Of String)
        Dim list As New List(Of String)
        For r = 1 To Grid.MaxRows
            Dim cells As New List(Of String)
            For c = 1 To Grid.MaxCols
                cells.Add(Cell(Grid, c, r))
            Next
            list.Add(String.Join("|", cells))
        Next
        Return list
    End Function

    ''' <summary>
    ''' A click on a cell of the grid, as the user gives it.
    ''' </summary>
    Public Shared Sub Click(ByVal Grid As AxRalraNo.AxvaSpread, ByVal Col As Integer, ByVal Row As Integer)
        Dim view = CType(Grid.Controls(0), DataGridView)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, {New DataGridViewCellEventArgs(Col - 1, Row - 1)})
    End Sub

    ''' <summary>
    ''' The text of every pop-up open now.
    ''' </summary>
    Public Shared Function PopUps() As List(Of String)
        Dim list As New List(Of String)
        For Each f As Form In Application.OpenForms
            If TypeOf f Is myMessageBox Then list.Add(CType(f, myMessageBox).Label1.Text)
        Next
        Return list
    End Function

    ''' <summary>
    ''' The decoded lines of the Outgoing Message Queue, but keep-alives and acknowledgements
    ''' unless All.
    ''' </summary>
    Public Shared Function Queued(ByVal f As frmMain, Optional ByVal All As Boolean = False) As List(Of APRSlib2)
        Dim list As New List(Of APRSlib2)
        For r = 1 To f.AxvaOutgoingMessageQueue.MaxRows
            Dim d As New APRSlib2()
            d.aprs_decode(Cell(f.AxvaOutgoingMessageQueue, 3, r))
            If All OrElse Not (d.APRSPacketMessageAck OrElse d.APRSPacketMessageType = APRSlib2.MessageType.Null) Then list.Add(d)
        Next
        Return list
    End Function

    ''' <summary>
    ''' The types of the Queued lines, e.g. "Login,GetAllJobs".
    ''' </summary>
    Public Shared Function QueuedTypes(ByVal f As frmMain) As String
        Return String.Join(",", Queued(f).ConvertAll(Function(d) d.APRSPacketMessageType.ToString()))
    End Function

    ''' <summary>
    ''' The lines SmartConnect received, decoded.
    ''' </summary>
    Public Function Received() As List(Of APRSlib2)
        Dim list As New List(Of APRSlib2)
        For Each l In ServerLines.ToArray()
            If l.StartsWith("< ") Then
                Dim d As New APRSlib2()
                d.aprs_decode(l.Substring(2))
                list.Add(d)
            End If
        Next
        Return list
    End Function

    ''' <summary>
    ''' Two stations, TRUCK1 and TRUCK2, logged in to a running SmartConnect, knowing each other and
    ''' with their queues sent.
    ''' </summary>
    Public Function Pair() As frmMain()
        StartServer()
        Dim p = {Open("TRUCK1"), Open("TRUCK2")}
        Assert.True(Pump(20, Function() Idle(p(0)) AndAlso Idle(p(1))))
        For Each f In p
            If f.ListVehicles.Items.Count < 2 Then f.MenuItem4.PerformClick()
        Next
        Assert.True(Pump(20, Function() p(0).ListVehicles.Items.Count = 2 AndAlso p(1).ListVehicles.Items.Count = 2 AndAlso Idle(p(0)) AndAlso Idle(p(1))))
        Return p
    End Function

    Public Shared Function Idle(ByVal f As frmMain) As Boolean
        Return f.AxvaOutgoingMessageQueue.MaxRows = 0
    End Function

    ''' <summary>
    ''' A job sent through the Job Request tab; returns once the recipient has its row.
    ''' </summary>
    Public Shared Sub SendJob(ByVal f As frmMain, ByVal Recipient As frmMain, ByVal Text As String)
        Dim rows = Recipient.axvaJobQueue.MaxRows
        f.Button11.PerformClick()
        f.ComboBox1.Text = Recipient.settingUserCallsign
        f.TextBox6.Text = Text
        WhenModal()
        f.Button4.PerformClick()
        Assert.True(Pump(15, Function() Recipient.axvaJobQueue.MaxRows > rows))
        ' Job IDs are counted in seconds.
        Pump(1)
    End Sub

    ''' <summary>
    ''' Lines arriving as SmartConnect sends them (any hop), taken in by Timer1.
    ''' </summary>
    Public Shared Sub Feed(ByVal f As frmMain, ByVal ParamArray Lines As String())
        f.InputText.Text += String.Join(vbCrLf, Lines) + vbCrLf
        Assert.True(Pump(5, Function() f.InputText.Text = ""))
    End Sub

    ''' <summary>
    ''' A line from SmartConnect to this station.
    ''' </summary>
    Public Shared Function Incoming(ByVal f As frmMain, ByVal Type As APRSlib2.MessageType, ByVal FromCall As String, ByVal ToCall As String, ByVal Text As String) As String
        Return GenerateMessageLine("ISERV", f.settingUserCallsign, Type, FromCall, ToCall, Text, 0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
            f.Dispose()
        Next
        Application.DoEvents()
        StopServer()
        If SavedCallsign <> "" Then
            SaveSetting("iMessage", "User", "Callsign", SavedCallsign)
        ElseIf GetSetting("iMessage", "User", "Callsign") <> "" Then
            DeleteSetting("iMessage", "User", "Callsign")
        End If
    End Sub
End Class
