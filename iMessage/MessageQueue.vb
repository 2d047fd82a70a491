' Routes decoded APRS-style packet lines for a hosted messaging server. Incoming lines are decoded
' and logged as XML files in a drop directory, then acknowledged, relayed or turned into job
' updates. Every outgoing line is queued as a row in the queueSpread grid through AddToOutgoing,
' which refuses duplicates found by IsItInOutgoingQueue and IsTheJobInOutgoingQueue and stamps a
' send time and repeat interval; ProcessLine calls DeleteFromList to remove a row when its
' acknowledgement arrives. Vehicle and driver names and IDs come from the DataGrids handed in
' through NewDrivers and NewVehicles, or else from tables read over the OleDb connection made by
' OpenDatabase. The class-level APRSlib2 instance holds the line last decoded by aprs_decode or
' APRSGPRMCLine, and the read-only properties report from it, while ProcessLine decodes into its
' own instance.
Imports System.Data.OleDb

Public Class MessageQueue

    ' Catchall Message Router for hosted messaging

   
    Private APRSlib2 As New APRSlib2
    Private connType As Integer
    Private connString As String
    Private txtPositionDirectory As String
    ''' <summary>
    ''' Grid used as the outgoing queue, set by the constructor; each queued line is one row, with
    ''' columns numbered by the MessageQueue_ constants.
    ''' </summary>
    Dim queueSpread As AxRalraNo.AxvaSpread
    Dim MultiObject As AxRalraNo.AxvaSpread
    Dim SingleObject As Object
    ''' <summary>
    ''' Once NewDrivers has set this grid, the name/ID lookups search the grids instead of querying
    ''' the database, the vehicle lookups included.
    ''' </summary>
    Dim Driverlist As DataGrid
    ''' <summary>
    ''' Set by NewVehicles; the vehicle lookups read column 0 as the vehicle number and column 2 as
    ''' the callsign.
    ''' </summary>
    Dim vehiclelist As DataGrid
    ''' <summary>
    ''' Created by OpenDatabase and used by every database lookup and job/user query; each data
    ''' adapter opens a closed connection for its Fill and closes it again.
    ''' </summary>
    Dim DataBaseConnection As OleDbConnection

    'Local copy
    'Local variable to hold collection
    Public lckPositions As New Object

    Private mcolClients As New Hashtable
    Const axvaspreadconnections_LocalPort = 1
    Const axvaspreadconnections_LocalAddress = 2
    Const axvaspreadconnections_RemotePort = 3
    Const axvaspreadconnections_RemoteAddress = 4
    Const axvaspreadconnections_StreamID = 5
    Const axvaspreadconnections_DataLine = 6
    Const axvaspreadconnections_User = 7
    Const axvaSpreadConnections_Outstanding = 8

    ''' <summary>
    ''' Column numbers of a queue row in queueSpread; AddToOutgoing writes them and the duplicate
    ''' checks read them by number, while DeleteFromList uses local constants with the same values.
    ''' </summary>
    Const MessageQueue_FromCall = 1
    Const MessageQueue_ToCall = 2
    Const MessageQueue_Message = 3
    Const MessageQueue_MessageID = 4
    Const MessageQueue_Expiry = 5
    Const Messagequeue_Ack = 6
    Const MessageQueue_SendAt = 7
    Const MessageQueue_SendEvery = 8
    Const MessageQueue_Cancel = 9

    ''' <summary>
    ''' These read-only properties report from the shared APRSlib2 instance, so they reflect
    ''' whichever line was last decoded by aprs_decode or APRSGPRMCLine, not lines handled by
    ''' ProcessLine.
    ''' </summary>
    ReadOnly Property APRSpacketMessageFrom()
        Get
            Return APRSlib2.APRSPacketMessageFrom
        End Get
    End Property

    ReadOnly Property APRSpacketMessageTo()
        Get
            Return APRSlib2.APRSPacketMessageTo
        End Get
    End Property

    ReadOnly Property APRSpacketMessageSeq()
        Get
            Return APRSlib2.APRSPacketMessageSeq
        End Get
    End Property


    ReadOnly Property APRSPacketMessageack()
        Get
            Return APRSlib2.APRSPacketMessageAck
        End Get
    End Property

    ReadOnly Property APRSMessageGood()
        Get
            Return APRSlib2.APRSMessageGood
        End Get
    End Property

    ReadOnly Property APRSPositionGood()
        Get
            Return APRSlib2.APRSPositionGood
        End Get
    End Property

    ''' <summary>
    ''' Decodes inputline into the shared decoder and, if it held a valid position, renders it as an
    ''' NMEA $GPRMC sentence; otherwise it returns an empty string. Because the decode replaces the
    ''' shared state, the other read-only properties change with it.
    ''' </summary>
    ReadOnly Property APRSGPRMCLine(ByVal inputline As String)
        Get
            APRSlib2.aprs_decode(inputline)
            If APRSlib2.APRSPositionGood = False Then Return ""

            Dim NS As String
            Dim EW As String
            Dim lat As Double
            Dim lon As Double
            Dim buffer As String = "$GPRMC,"
            ' Time is written as HHmmss with a fixed .000 fraction, followed by the A status
            ' field.
            buffer &= Format(APRSlib2.APRSPacketDateTime, "HHmmss") & ".000" & ",A,"
            'Do Lat
            lat = APRSlib2.APRSPacketLatDouble
            ' Latitude goes out as ddmm.mmm plus hemisphere: for -51.5 the sign gives S, the whole
            ' degrees give 51 and 0.5 × 60 gives 30.000, so the field reads 5130.000,S.
            If lat < 0 Then NS = "S" Else NS = "N"
            lat = Math.Abs(lat)
            buffer &= Format(Int(lat), "00")
            lat = lat - Int(lat)
            lat = lat * 60
            buffer &= Format(lat, "00.000")

            buffer &= "," & NS & ","
            'Do Lon
            lon = APRSlib2.APRSPacketLongDouble
            ' Longitude uses three degree digits: -0.25 gives W, then 000 and 0.25 × 60 = 15.000,
            ' so the field reads 00015.000,W.
            If lon < 0 Then EW = "W" Else EW = "E"
            lon = Math.Abs(lon)
            buffer &= Format(Int(lon), "000")
            lon = lon - Int(lon)
            lon = lon * 60
            buffer &= Format(lon, "00.000")
            buffer &= "," & EW
            ' Speed and course are written in the decoder's own units with the default number
            ' format, followed by the date as ddMMyy and two empty trailing fields; the sentence
            ' ends with CR LF.
            buffer &= "," & Format(APRSlib2.APRSPacketSpeed, "") & ","
            buffer &= Format(APRSlib2.APRSPacketcourse, "") & ","
            buffer &= Format(APRSlib2.APRSPacketDateTime, "ddMMyy") & ",,"
            buffer &= vbCr & vbLf
            Return buffer
        End Get
    End Property


    ''' <summary>
    ''' Directory where ProcessLine drops its XML files. The setter adds a trailing backslash when
    ''' missing, so C:\Pos becomes C:\Pos\ while C:\Pos\ is kept, because file names are appended to
    ''' it directly.
    ''' </summary>
    Property PositionDirectory()
        Get
            Return txtPositionDirectory
        End Get
        Set(ByVal Value)
            If Right(Value, 1) <> "\" Then
                txtPositionDirectory = Value & "\"
            Else
                txtPositionDirectory = Value

            End If
        End Set
    End Property

    ''' <summary>
    ''' The queue grid must be supplied here; AddToOutgoing, DeleteFromList and both duplicate
    ''' checks work on it.
    ''' </summary>
    Public Sub New(ByVal objQueue)
        queueSpread = objQueue
    End Sub

    ''' <summary>
    ''' Supplying a driver grid switches all name/ID lookups from database queries to grid searches,
    ''' including the vehicle lookups.
    ''' </summary>
    Public Sub NewDrivers(ByVal objqueue)
        Driverlist = objqueue
    End Sub
    ''' <summary>
    ''' Vehicle grid that the vehicle lookups search once a driver grid has also been supplied.
    ''' </summary>
    Public Sub NewVehicles(ByVal objqueue)
        vehiclelist = objqueue
    End Sub

    ''' <summary>
    ''' Removes queued rows whose from call, to call and message ID equal the arguments exactly as
    ''' stored, and queued calls are stored uppercase. The loop runs from the last row upward so a
    ''' deletion never shifts an unchecked row into the current index, and every matching row is
    ''' removed, not just the first.
    ''' </summary>
    Public Sub DeleteFromList(ByVal ToCall As String, ByVal FromCall As String, ByVal MsgID As String)
        Const Output_FromCall = 1
        Const Output_ToCall = 2
        Const Output_Message = 3
        Const Output_MessageID = 4
        Const Output_Expiry = 5
        Const Output_Ack = 6

        Dim I As Integer
        With queueSpread
            For I = .MaxRows To 1 Step -1
                .Row = I
                .Col = Output_FromCall
                If .Value = FromCall Then
                    .Col = Output_ToCall
                    If .Value = ToCall Then
                        .Col = Output_MessageID
                        If .Value = MsgID Then
                            ' Row and Row2 bound the block the delete action works on; MaxRows is
                            ' then lowered so the row count stays in step with the deleted row.
                            .Row = I
                            .Row2 = I
                            .Action = RalraNo.ActionConstants.ActionDeleteRow
                            .MaxRows -= 1

                        End If
                    End If

                End If

            Next
        End With


    End Sub

    ''' <summary>
    ''' Records the connection details and creates, but does not open, the OleDb connection shared
    ''' by every database query here. It must be called before any lookup that falls back to the
    ''' database.
    ''' </summary>
    Public Function OpenDatabase(ByVal inconnType As Integer, ByVal InConnString As String) As IDbConnection
        connType = inconnType
        connString = InConnString

        DataBaseConnection = New OleDbConnection(connString)

        Return DataBaseConnection


    End Function

    ''' <summary>
    ''' Returns the callsign for a vehicle number. In grid mode the vehicle grid is scanned, and a
    ''' miss shows a message box and returns "0". Otherwise every VehicleDetails row is read and
    ''' scanned, and a miss returns an empty string.
    ''' </summary>
    Public Function GetVehicleNamefromID(ByVal VehicleNumber As Integer) As String
        If Not (Driverlist Is Nothing) Then
            For i = 0 To vehiclelist.VisibleRowCount - 1
                If vehiclelist(i, 0) = VehicleNumber Then Return vehiclelist(i, 2)
            Next
            MsgBox("Cannot Get Vehicle Name from ID")
            If vehiclelist.VisibleRowCount <> 0 Then Return 0
            Return 0
        Else
            Dim Selectsql As String
            ' The whole table is read and filtered in memory, so each call costs a full table
            ' read; GetLatestPositions calls this once per position row.
            Selectsql = "Select * from VehicleDetails"
            Dim MyDataSet As New DataSet
            Dim Mydataadaptor As New OleDbDataAdapter(Selectsql, DataBaseConnection)

            Mydataadaptor.Fill(MyDataSet, "VehicleDetails")

            Dim MyDataTable As DataTable = MyDataSet.Tables("VehicleDetails")

            For I = 0 To MyDataTable.Rows.Count - 1
                If MyDataTable.Rows(I)("VehicleNumber") = VehicleNumber Then
                    Return MyDataTable.Rows(I)("VehicleCallsign").ToString
                End If
            Next
            MyDataTable = Nothing
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Reverse lookup from callsign to vehicle number; an empty callsign returns 0, since Nothing
    ''' as Integer is 0. In grid mode a miss shows a message box and returns 0 when the grid has
    ''' rows, and only an empty grid falls through to the database, where a miss also returns 0.
    ''' </summary>
    Public Function GetVehicleIDfromName(ByVal VehicleCallsign As String) As Integer
        If VehicleCallsign = "" Then Return Nothing
        If Not (Driverlist Is Nothing) Then
            For i = 0 To vehiclelist.VisibleRowCount - 1
                If vehiclelist(i, 2) = VehicleCallsign Then Return vehiclelist(i, 0)
            Next
            MsgBox("Cannot get Vehicle ID from Name - VehicleCallsign" & VehicleCallsign)
            If vehiclelist.VisibleRowCount <> 0 Then Return Nothing
        End If


        Dim Selectsql As String
        Selectsql = "Select * from VehicleDetails"
        Dim MyDataSet As New DataSet
        Dim Mydataadaptor As New OleDbDataAdapter(Selectsql, DataBaseConnection)

        Mydataadaptor.Fill(MyDataSet, "VehicleDetails")

        Dim MyDataTable As DataTable = MyDataSet.Tables("VehicleDetails")

        For I = 0 To MyDataTable.Rows.Count - 1
            ' Callsigns are compared exactly, case and spaces included.
            If MyDataTable.Rows(I)("VehicleCallsign").ToString = VehicleCallsign Then Return MyDataTable.Rows(I)("VehicleNumber")
        Next
        MyDataTable = Nothing


        Return Nothing
    End Function
    ''' <summary>
    ''' Driver number to name, using grid columns 0 and 1. A grid miss returns "0" when the grid has
    ''' rows, an empty grid falls through to DriverDetails, and a database miss returns an empty
    ''' string.
    ''' </summary>
    Public Function getDriverNamefromID(ByVal DriverNumber As Integer) As String
        If Not (Driverlist Is Nothing) Then
            For i = 0 To Driverlist.VisibleRowCount - 1
                If Driverlist(i, 0) = DriverNumber Then Return Driverlist(i, 1)
            Next

            MsgBox("Cannot get Driver Name from ID")
            If Driverlist.VisibleRowCount <> 0 Then Return 0
        End If

        Dim Selectsql As String
        Selectsql = "Select * from DriverDetails"
        Dim MyDataSet As New DataSet
        Dim Mydataadaptor As New OleDbDataAdapter(Selectsql, DataBaseConnection)

        Mydataadaptor.Fill(MyDataSet, "DriverDetails")

        Dim MyDataTable As DataTable = MyDataSet.Tables("DriverDetails")

        For I = 0 To MyDataTable.Rows.Count - 1
            If MyDataTable.Rows(I)("DriverNumber") = DriverNumber Then
                Return MyDataTable.Rows(I)("DriverName").ToString
            End If
        Next
        MyDataTable = Nothing
        Return ""
    End Function
    ''' <summary>
    ''' Driver name to number; with no declared type it returns an Object. Empty names return 0 and
    ''' grid misses return 0 when the grid has rows. A database miss returns False, which the
    ''' callers' CLng turns into 0.
    ''' </summary>
    Public Function getDriverIDfromNAme(ByVal DriverName As String)
        If DriverName = "" Then Return 0
        If Not (Driverlist Is Nothing) Then
            For i = 0 To Driverlist.VisibleRowCount - 1
                If Driverlist(i, 1) = DriverName Then Return Driverlist(i, 0)
            Next
            MsgBox("Cannot get Driver ID from name - " & DriverName)
            If Driverlist.VisibleRowCount <> 0 Then Return 0
        End If

        Dim Selectsql As String
        Selectsql = "Select * from DriverDetails"
        Dim MyDataSet As New DataSet
        Dim Mydataadaptor As New OleDbDataAdapter(Selectsql, DataBaseConnection)

        Mydataadaptor.Fill(MyDataSet, "DriverDetails")

        Dim MyDataTable As DataTable = MyDataSet.Tables("DriverDetails")

        For I = 0 To MyDataTable.Rows.Count - 1
            If MyDataTable.Rows(I)("DriverName").ToString = DriverName Then
                Return MyDataTable.Rows(I)("DriverNumber")
            End If
        Next
        MyDataTable = Nothing
        Return False
    End Function

    ''' <summary>
    ''' Finds a driver's display name (grid column 4) by PIN (column 3), trimming both sides first,
    ''' so " 1234 " matches "1234". A miss in a non-empty grid returns "Demo Driver". With no driver
    ''' grid, or an empty one, the function ends without assigning and returns Nothing; there is no
    ''' database path.
    ''' </summary>
    Public Function getDriverDisplayNamefromPin(ByVal DriverPin As String) As String
        If Not (Driverlist Is Nothing) Then
            For i = 0 To Driverlist.VisibleRowCount - 1
                If Trim(Driverlist(i, 3)) = Trim(DriverPin) Then Return Driverlist(i, 4)
            Next
            MsgBox("Cannot get Driver Display Name from PIN")
            If Driverlist.VisibleRowCount <> 0 Then Return "Demo Driver"
        End If

    End Function


    ''' <summary>
    ''' Reads every LatestPositions row and appends one line per row built by GeneratePositionLine,
    ''' with vehicle and driver numbers turned into names, ending each with CR LF. The same values
    ''' go to positionsAddUpdate. An exception is shown in a message box and returns Nothing, and an
    ''' empty table also returns Nothing because buffer is never assigned.
    ''' </summary>
    Public Function GetLatestPositions()
        Dim Selectsql As String
        Selectsql = "Select * from LatestPositions"
        Dim MyDataSet As New DataSet
        Dim Mydataadaptor As New OleDbDataAdapter(Selectsql, DataBaseConnection)

        Dim I As Integer
        Try
            Mydataadaptor.Fill(MyDataSet, "LatestPositions")
            Dim MyDataTable As DataTable

            Dim buffer As String
            MyDataTable = MyDataSet.Tables("LatestPositions")
            For I = 0 To MyDataTable.Rows.Count - 1
                ' buffer starts as Nothing, which string concatenation treats as empty, so the
                ' first row needs no special case.
                buffer &= GeneratePositionLine(GetVehicleNamefromID(MyDataTable.Rows(I)("Vehicle")), "APRS", MyDataTable.Rows(I)("Lat"), MyDataTable.Rows(I)("Lon"), MyDataTable.Rows(I)("Speed"), MyDataTable.Rows(I)("heading"), MyDataTable.Rows(I)("Altitude"), getDriverNamefromID(MyDataTable.Rows(I)("Driver"))) & ControlChars.CrLf

                ' positionsAddUpdate receives the same row again, and the vehicle name is looked
                ' up a second time.
                positionsAddUpdate(GetVehicleNamefromID(MyDataSet.Tables("LatestPositions").Rows(I)("Vehicle")), MyDataSet.Tables("LatestPositions").Rows(I)("Lat"), MyDataSet.Tables("LatestPositions").Rows(I)("Lon"), MyDataSet.Tables("LatestPositions").Rows(I)("Altitude"), MyDataSet.Tables("LatestPositions").Rows(I)("Speed"), MyDataSet.Tables("LatestPositions").Rows(I)("Heading"), MyDataSet.Tables("LatestPositions").Rows(I)("PosDateTime"))
            Next
            MyDataTable = Nothing
            GetLatestPositions = buffer
        Catch ex As Exception
            MsgBox("GetLatestPositions " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one position as an XML file in txtdirectory and returns True (-1) on success, or
    ''' False (0) after showing the error. Vehicle and driver arrive as callsign and name and are
    ''' written as numeric IDs, so a name the lookups cannot resolve comes out as 0.
    ''' </summary>
    Public Function LogPositionsasXML(ByVal Vehicle As String, ByVal driver As String, ByVal lat As Double, ByVal lon As Double, ByVal PosDateTime As DateTime, ByVal speed As Long, ByVal heading As Long, ByVal altitude As Long, ByVal txtdirectory As String) As Integer
        ' Seeds Rnd from the system timer so the random suffix of the file name differs between
        ' runs.
        Randomize()

        ' The file name is the seconds since the Unix epoch, padded to at least eight digits,
        ' followed by Rnd() × 1000 formatted with three digits; two files written in the same
        ' second differ only by that suffix.
        Dim FileID As String = Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "00000000") & Format(Rnd() * 1000, "000")
        Dim textoutput As System.Xml.XmlTextWriter
        Try
            ' The file is built under a .XOT extension and renamed to .XML only after it is fully
            ' written and closed, so anything collecting .XML files never picks up a half-written
            ' one.
            textoutput = New System.Xml.XmlTextWriter(txtdirectory & FileID & ".XOT", Nothing)

            With textoutput
                .Formatting = Xml.Formatting.Indented
                .Indentation = 4
                .IndentChar = " "
                .WriteStartDocument(False)
                .WriteComment("Generated by iServ. Copyright Sample Telemetry Ltd")
                .WriteStartElement("Position")
                .WriteElementString("Vehicle", CStr(CLng(GetVehicleIDfromName(Vehicle))))
                .WriteElementString("Driver", CStr(CLng(getDriverIDfromNAme(driver))))
                .WriteElementString("Lat", CType(lat, String))
                .WriteElementString("Lon", CType(lon, String))
                ' TimeSerial(0, 0, 0) equals the default, unset Date value, so a missing position
                ' time is replaced by the current time.
                If PosDateTime <> TimeSerial(0, 0, 0) Then
                    ' CType to String uses the current culture's date format, so the text depends
                    ' on the machine's regional settings.
                    .WriteElementString("posDateTime", CType(PosDateTime, String))
                Else
                    .WriteElementString("posDateTime", CType(Now, String))
                End If
                .WriteElementString("Speed", CStr(speed))
                .WriteElementString("Heading", CStr(heading))
                .WriteElementString("Altitude", CType(altitude, String))
                .WriteEndElement()

                .Close()
            End With
            Rename(txtdirectory & FileID & ".XOT", txtdirectory & FileID & ".XML")
        Catch ex As Exception
            ' The writer is closed on failure so the .XOT file is not held open; the partly
            ' written file stays in the directory.
            If Not textoutput Is Nothing Then textoutput.Close()
            MsgBox("Get Latest Positions " & ex.Message)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Same .XOT-then-rename file scheme as LogPositionsasXML, for a message: the position fields
    ''' plus type, source, destination, text, sequence and job ID. It has no declared return type
    ''' and yields True or False as an Object. Rnd is not reseeded here, so the suffix depends on
    ''' the generator's current state.
    ''' </summary>
    Public Function LogMessageToXML(ByVal vehicle As String, ByVal driver As String, ByVal Lat As Double, ByVal Lon As Double, ByVal posDateTime As DateTime, ByVal speed As Integer, ByVal Course As Integer, ByVal altitude As Long, ByVal MessageType As Short, ByVal FromMessageCall As String, ByVal ToMessageCall As String, ByVal MessageText As String, ByVal MessageSequence As String, ByVal JobID As String, ByVal txtdirectory As String)
        Dim textoutput As System.Xml.XmlTextWriter
        Try
            Dim FileID As String = Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "00000000") & Format(Rnd() * 1000, "000")
            textoutput = New System.Xml.XmlTextWriter(txtdirectory & FileID & ".XOT", Nothing)

            With textoutput
                .Formatting = Xml.Formatting.Indented
                .Indentation = 4
                .IndentChar = " "
                .WriteStartDocument(False)
                .WriteComment("Generated by iServ. Copyright Sample Telemetry Ltd")
                .WriteStartElement("Message")
                .WriteElementString("Vehicle", CStr(CLng(GetVehicleIDfromName(vehicle))))
                .WriteElementString("Driver", CStr(CLng(getDriverIDfromNAme(driver))))
                .WriteElementString("Lat", CType(Lat, String))
                .WriteElementString("Lon", CType(Lon, String))
                If posDateTime <> TimeSerial(0, 0, 0) Then
                    .WriteElementString("posDateTime", CType(posDateTime, String))
                Else
                    .WriteElementString("posDateTime", CType(Now, String))
                End If
                .WriteElementString("Speed", CType(speed, String))
                .WriteElementString("Heading", CType(Course, String))
                .WriteElementString("Altitude", CType(altitude, String))
                .WriteElementString("MessageType", CType(MessageType, String))
                .WriteElementString("MessageSource", FromMessageCall)
                .WriteElementString("MessageDest", ToMessageCall)
                .WriteElementString("MessageText", MessageText)
                .WriteElementString("MessageSequence", MessageSequence)
                .WriteElementString("JobID", JobID)
                ' AckTime is filled with text built from constant time and date values, not from
                ' any real acknowledgement.
                .WriteElementString("AckTime", CType(TimeSerial(0, 0, 0), String) & CType(DateSerial(1990, 1, 1), String))
                .WriteEndElement()
                .Close()
            End With
            Rename(txtdirectory & FileID & ".XOT", txtdirectory & FileID & ".XML")
            Return True
        Catch ex As Exception
            If Not textoutput Is Nothing Then textoutput.Close()
            MsgBox("Log Positions " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes a job status change as a Job XML file with the same .XOT-then-rename scheme. Vehicle
    ''' and driver are already numbers here, so no lookup is done.
    ''' </summary>
    Public Function LogUpdateJobAsXML(ByVal JobID As String, ByVal JobStatus As Short, ByVal driver As Integer, ByVal vehicle As Integer, ByVal txtdirectory As String)
        Try
            Dim FileID As String = Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "00000000") & Format(Rnd() * 1000, "000")
            Dim textoutput As New System.Xml.XmlTextWriter(txtdirectory & FileID & ".XOT", Nothing)

            With textoutput
                .Formatting = Xml.Formatting.Indented
                .Indentation = 4
                .IndentChar = " "
                .WriteStartDocument(False)
                .WriteComment("Generated by iServ. Copyright Sample Telemetry Ltd")
                .WriteStartElement("Job")
                .WriteElementString("Vehicle", CType(vehicle, String))
                .WriteElementString("Driver", CType(driver, String))
                .WriteElementString("JobID", JobID)
                .WriteElementString("Status", CType(JobStatus, String))

                .WriteEndElement()
                .Close()
            End With
            Rename(txtdirectory & FileID & ".XOT", txtdirectory & FileID & ".XML")
            Return True
        Catch ex As Exception
            MsgBox("Log Job " & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Updates or inserts a Jobs row through a command builder. The first row with this JobID gets
    ''' the new status, and for delete, complete or accept also gets IsOpen set to False; if no row
    ''' matches, a new open row is added. For a decline, the sender of the matching job-add message
    ''' is queued a "Declined job" notice. Returns True, or False after showing any error.
    ''' </summary>
    Public Function LogUpdateJob(ByVal JobID As String, ByVal JobStatus As APRSlib2.MessageType, ByVal driver As Integer, ByVal vehicle As Integer)
        Dim MyCommandBuilder As OleDbCommandBuilder
        Dim myDataAdaptor As OleDbDataAdapter
        Dim MyDataTable As DataTable
        Dim MyDataSet As DataSet
        Dim I As Integer
        Try

            Dim SelectSQL As String = "SELECT * FROM Jobs"
            myDataAdaptor = New OleDbDataAdapter(SelectSQL, DataBaseConnection)
            ' The command builder derives the UPDATE and INSERT commands from the SELECT;
            ' generating updates requires the Jobs table to have a primary key.
            MyCommandBuilder = New OleDbCommandBuilder(myDataAdaptor)

            MyDataSet = New DataSet()
            ' Fill loads every job, and the search below runs in memory.
            myDataAdaptor.Fill(MyDataSet, "Jobs")
            MyDataTable = MyDataSet.Tables("Jobs")

            Dim JobFound As Boolean = False
            For I = 0 To MyDataTable.Rows.Count - 1
                ' Only the first row with a matching JobID is changed, because of Exit For.
                If JobID = MyDataTable.Rows(I)("JobID") Then
                    MyDataTable.Rows(I)("Status") = JobStatus
                    If JobStatus = APRSlib2.MessageType.JobDelete Or JobStatus = APRSlib2.MessageType.JobComplete Or JobStatus = APRSlib2.MessageType.JobAccept Then
                        MyDataTable.Rows(I)("IsOpen") = False
                    End If
                    ' Only modified rows are passed, so the adapter issues just the one UPDATE.
                    myDataAdaptor.Update(MyDataTable.GetChanges(DataRowState.Modified))
                    JobFound = True
                    Exit For
                End If
            Next

            If Not JobFound Then
                Dim dr As DataRow = MyDataTable.NewRow()

                dr("Status") = JobStatus
                dr("JobID") = JobID
                dr("Vehicle") = vehicle
                dr("Driver") = driver
                dr("IsOpen") = True
                MyDataTable.Rows.Add(dr)
                Dim dschild As DataSet
                ' GetChanges on the data set picks up only the newly added row, which Update then
                ' inserts.
                dschild = MyDataSet.GetChanges
                myDataAdaptor.Update(dschild, "Jobs")
            End If

            ' The decline notice runs after the Jobs update, whether the job row was found or
            ' newly added.
            If JobStatus = APRSlib2.MessageType.JobDecline Then
                ' The ? placeholder is positional in OleDb, so the parameter name JobID is only a
                ' label.
                SelectSQL = "SELECT * FROM Messages where JobID = ? and MessageType = " & Format(APRSlib2.MessageType.JobAdd, "")
                myDataAdaptor = New OleDbDataAdapter(SelectSQL, DataBaseConnection)
                myDataAdaptor.SelectCommand.Parameters.AddWithValue("JobID", JobID)
                MyCommandBuilder = New OleDbCommandBuilder(myDataAdaptor)

                MyDataSet = New DataSet()
                myDataAdaptor.Fill(MyDataSet, "Messages")
                MyDataTable = MyDataSet.Tables("Messages")
                For I = 0 To MyDataTable.Rows.Count - 1
                    If JobID = MyDataTable.Rows(I)("JobID") Then
                        Dim FromCall As String = MyDataTable.Rows(I)("MessageSource")
                        ' The variable named ToCall holds the job message's text, which is placed
                        ' in the notice after "Declined job".
                        Dim ToCall As String = MyDataTable.Rows(I)("MessageText")
                        ' The message ID is ISERV followed by the epoch-second count, so declines
                        ' issued in the same second share an ID.
                        Dim MsgID As String = "ISERV" & Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "00000000")
                        Dim MessageLine As String = GenerateMessageLine("ISERV", FromCall, APRSlib2.MessageType.P2PMessage, "ISERV", FromCall, "Declined job " & ToCall & "|" & MsgID, 0)
                        ' The notice is queued from ISERV to the original sender, repeats every 60
                        ' seconds and first goes out 2 seconds from now; the function returns
                        ' after the first matching message.
                        AddToOutgoing("ISERV", FromCall, MessageLine, MsgID, 0, 64, 60, 2)
                        Return True

                    End If
                Next

            End If

            Return True

        Catch ex As Exception
            MsgBox("LogUpdateJob :" & ex.Message)
            Return False
        End Try

    End Function


    Private Function GetNumberFromCallsign(ByVal Callsign As String) As Long

    End Function


    ''' <summary>
    ''' Decodes into the shared decoder so the read-only properties report on this line.
    ''' </summary>
    Public Sub aprs_decode(ByVal inputline As String)
        APRSlib2.aprs_decode(inputline)
    End Sub


    ''' <summary>
    ''' Turns a message type into a display label; any type not listed, such as UserAuthorized,
    ''' gives "UNKNOWN".
    ''' </summary>
    Public Function MessageTypeToDescription(ByVal MessageType As APRSlib2.MessageType) As String
        Select Case MessageType
            Case APRSlib2.MessageType.Null
                Return "NULL"
            Case APRSlib2.MessageType.Ack
                Return "ACK"
            Case APRSlib2.MessageType.UnknownMessage
                Return "Unknown Message"
            Case APRSlib2.MessageType.Version
                Return "Version"
            Case APRSlib2.MessageType.UnitPowerUp
                Return "Unit Power Up"
            Case APRSlib2.MessageType.UnitPowerDown
                Return "Unit Power Down"
            Case APRSlib2.MessageType.Login
                Return "LOGIN"
            Case APRSlib2.MessageType.Logout
                Return "LOGOUT"
            Case APRSlib2.MessageType.BinLift
                Return "BIN LIFT"
            Case APRSlib2.MessageType.PhoneCallIn
                Return "Phone Call In"
            Case APRSlib2.MessageType.PhoneCallOut
                Return "Phone Call Out"
            Case APRSlib2.MessageType.PhoneCallDuraction
                Return "Phone Call Duration"
            Case APRSlib2.MessageType.OverSpeed
                Return "Overspeed"
            Case APRSlib2.MessageType.Accident
                Return "Accident"
            Case APRSlib2.MessageType.Emergency
                Return "EMERGENCY"
            Case APRSlib2.MessageType.Police
                Return "POLICE"
            Case APRSlib2.MessageType.Fire
                Return "FIRE"
            Case APRSlib2.MessageType.Ambulance
                Return "AMBULANCE"
            Case APRSlib2.MessageType.PhoneUnlock
                Return "PHONE UNLOCK"
            Case APRSlib2.MessageType.PhoneLock
                Return "PHONE LOCK"
            Case APRSlib2.MessageType.GpsRateChange
                Return "CHANGE GPS RATE"
            Case APRSlib2.MessageType.FuelPurchase
                Return "FUEL PURCHASE"
            Case APRSlib2.MessageType.P2PMessage
                Return "P2P MESSAGE"

            Case APRSlib2.MessageType.JobAdd
                Return "ADD JOB"
            Case APRSlib2.MessageType.JobDelete
                Return "DELETE JOB"
            Case APRSlib2.MessageType.JobDecline
                Return "DECLINE JOB"

            Case APRSlib2.MessageType.DelayNotify
                Return "DELAY NOTIFY"
            Case APRSlib2.MessageType.MechanicalProblem
                Return "MECHANICAL PROBLEM"
            Case APRSlib2.MessageType.JobAccept
                Return "ACCPTED JOB"
            Case APRSlib2.MessageType.JobComplete
                Return "JOB COMPLETE"

            Case APRSlib2.MessageType.BinLiftSample
                Return "Bin Lift Sample"
            Case APRSlib2.MessageType.RequestPosAndSpeed
                Return "Request Report Pos and Speed"

            Case APRSlib2.MessageType.GotoPosition
                Return "Goto Position"

            Case APRSlib2.MessageType.PositionReport
                Return "Position Report"
            Case APRSlib2.MessageType.SMSmessage
                Return "SMS Message"

            Case APRSlib2.MessageType.EmailMessage
                Return "Email Message"

            Case APRSlib2.MessageType.UserAdd
                Return "Add User"
            Case APRSlib2.MessageType.UserGetAll
                Return "Get All Users"


            Case APRSlib2.MessageType.FileDataTransfer
                Return "Transfer File"

            Case APRSlib2.MessageType.FileDelete
                Return "Delete File"
            Case APRSlib2.MessageType.FileRename
                Return "Rename File"
            Case APRSlib2.MessageType.FileAttrib
                Return "Change File Attributes"

            Case APRSlib2.MessageType.GetAllJobs
                Return "Get All Jobs"

            Case APRSlib2.MessageType.MessageRead
                Return "Message Read"
            Case APRSlib2.MessageType.FileClose
                Return "File Close"
            Case APRSlib2.MessageType.FileOpen
                Return "File Open"
            Case APRSlib2.MessageType.FileStatus
                Return "File Status"
            Case Else
                Return "UNKNOWN"
        End Select
    End Function


    ''' <summary>
    ''' Answers a login by queuing a UserAuthorized line back to the caller that carries the display
    ''' name. The user name is treated as a PIN only when Val gives a non-zero number: "1234" is
    ''' looked up, while "abc" or "0000" give "Unknown User".
    ''' </summary>
    Public Sub LoginUser(ByVal from As String, ByVal UserName As String)

        Dim FullName As String

        If (Val(UserName)) Then
            FullName = getDriverDisplayNamefromPin(UserName)
        Else
            FullName = "Unknown User"
        End If
        ' Send user details back to login user
        Dim MessageLine As String = GenerateMessageLine("ISERV", from, APRSlib2.MessageType.UserAuthorized, "ISERV", from, FullName, "000000000000000")
        ' The fifteen-zero ID is already fifteen characters long, so AddToOutgoing keeps it
        ' instead of taking one from the line. The line repeats every 30 seconds, starting 2
        ' seconds from now.
        AddToOutgoing(from, "ISERV", MessageLine, "000000000000000", 0, "", 30, 2)
    End Sub


    Public Sub positionsAddUpdate(ByVal Callsign As String, ByVal Lat As Double, ByVal lon As Double, ByVal alt As Integer, ByVal speed As Integer, ByVal heading As Integer, ByVal posdatetime As DateTime)

    End Sub


    ''' <summary>
    ''' Queues one JobAdd line to the user for each open job whose joined message has type 98 and is
    ''' addressed to this user; an empty user name matches every row. Each line starts with the
    ''' status number as a character (Chr, so 65 gives "A"), followed by the job ID and the original
    ''' text.
    ''' </summary>
    Public Sub GetAllJobs(ByVal UserName As String)


        Dim newUid As Integer = GetVehicleIDfromName(UserName)

        ' DISTINCT together with GROUP BY collapses duplicate job/message pairs, and the HAVING
        ' clause keeps only open jobs whose message type is 98.
        Dim SQL As String = "SELECT DISTINCT Jobs.JobID, Jobs.Vehicle, Jobs.Driver, Jobs.Status, Messages.MessageText, Messages.MessageSource,  Messages.MessageDest FROM Jobs INNER JOIN Messages ON Jobs.JobID = Messages.JobID GROUP BY Jobs.JobID, Jobs.Vehicle, Jobs.Driver, Jobs.Status, Jobs.IsOpen, Messages.MessageText, Messages.MessageType, Messages.MessageSource, Messages.MessageDest HAVING ((Jobs.IsOpen)=Yes) AND (((Messages.MessageType)=98));"

        Dim I As Integer


        Try
            Dim myDataAdaptor As New OleDbDataAdapter(SQL, DataBaseConnection)
            Dim MyCommandBuilder2 As New OleDbCommandBuilder(myDataAdaptor)
            Dim MyDataSet As New DataSet
            myDataAdaptor.Fill(MyDataSet, "Jobs")
            Dim MyDataTab2 As DataTable = MyDataSet.Tables("Jobs")
            For I = 0 To MyDataTab2.Rows.Count - 1
                If Len(UserName) <= 0 OrElse MyDataTab2.Rows(I)("MessageDest") = UserName Then
                    Dim MessageLine As String = GenerateMessageLine("ISERVD", UserName, APRSlib2.MessageType.JobAdd, MyDataTab2.Rows(I)("MessageSource"), UserName, Chr(MyDataTab2.Rows(I)("Status")) & MyDataTab2.Rows(I)("JobID") & " " & MyDataTab2.Rows(I)("MessageText"), 0)
                    ' Lines are staggered by row index: row 0 repeats every 60 seconds and first
                    ' goes out now, row 3 every 66 seconds starting 6 seconds from now. The empty
                    ' message ID makes AddToOutgoing take the ID from the line.
                    AddToOutgoing(UserName, MyDataTab2.Rows(I)("MessageSource"), MessageLine, "", 0, "", 60 + I * 2, I * 2)
                End If
            Next
        Catch ex As Exception
            MsgBox("LogUpdateJob :" & ex.Message)
        End Try

    End Sub

    Public Sub GetAllUsers(ByVal UserName As String)
        Dim MyCommandBuilder As OleDbCommandBuilder
        Dim myDataAdaptor As OleDbDataAdapter
        Dim MyDataTable As DataTable
        Dim MyDataSet As DataSet
        Dim I As Integer

        Dim newUid As Integer = GetVehicleIDfromName(UserName)
        Dim SelectSQL As String = "SELECT Callsign from HardwareCallsigns"
        myDataAdaptor = New OleDbDataAdapter(SelectSQL, DataBaseConnection)
        MyCommandBuilder = New OleDbCommandBuilder(myDataAdaptor)
        MyDataSet = New DataSet()
        myDataAdaptor.Fill(MyDataSet, "HardwareCallsigns")

        MyDataTable = MyDataSet.Tables("HardwareCallsigns")
        For I = 0 To MyDataTable.Rows.Count - 1
            Dim MessageLine As String = GenerateMessageLine("ISERV", UserName, APRSlib2.MessageType.UserAdd, "ISERV", UserName, MyDataTable.Rows(I)("Callsign"), 0)
            AddToOutgoing(UserName, "ISERV", MessageLine, GetMessageIDfromLine(MessageLine), 0, "", 30 + I * 2, I * 2)
        Next
    End Sub


    ''' <summary>
    ''' Takes the 15 characters that start 20 positions after the first colon; with the colon at
    ''' position 10 that is characters 30 to 44. With no colon InStr gives 0, so the slice starts at
    ''' position 20.
    ''' </summary>
    Public Function GetMessageIDfromLine(ByVal MyLine As String)
        GetMessageIDfromLine = Mid(MyLine, InStr(MyLine, ":") + 20, 15)


    End Function

    ''' <summary>
    ''' Main entry for one received line, decoded into a fresh APRSlib2 so the shared decoder behind
    ''' the properties is left alone. A valid position report is logged, acknowledged and passed to
    ''' positionsAddUpdate. A valid message that is not an acknowledgement is logged first. Then one
    ''' branch runs: unknown types are acknowledged, non-job traffic not addressed to the server is
    ''' relayed, acknowledgements remove the queued original, job messages are logged and forwarded,
    ''' and anything else is acknowledged. Only the last two reach the login, user-list and job-list
    ''' handling.
    ''' </summary>
    Public Sub ProcessLine(ByVal InputLine As String)
        Dim aprslib As New APRSlib2
        With aprslib
            .aprs_decode(InputLine)
            Dim MessageLine As String
            ' Only position reports with a valid position take this branch; every other valid
            ' message goes to the message branch.
            If (.APRSPositionGood = True And .APRSPacketMessageType = APRSlib2.MessageType.PositionReport) Then 'Add position
                LogPositionsasXML(.APRSPacketSource, .APRSPacketSource, .APRSPacketLatDouble, .APRSPacketLongDouble, .APRSPacketDateTime, .APRSPacketSpeed, .APRSPacketcourse, .APRSPacketAltitude, txtPositionDirectory)
                AckMessage(.APRSPacketSource, .APRSPacketDest, .APRSPacketMessageSeq, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageSeq)
                positionsAddUpdate(.APRSPacketMessageFrom, .APRSPacketLatDouble, .APRSPacketLongDouble, .APRSPacketAltitude, .APRSPacketSpeed, .APRSPacketcourse, .APRSPacketDateTime)
            ElseIf .APRSMessageGood Then 'Add message to queue / database
                ' Incoming acknowledgements are not logged, only ordinary messages.
                If .APRSPacketMessageAck = False Then
                    LogMessageToXML(.APRSPacketMessageFrom, "", .APRSPacketLatDouble, .APRSPacketLongDouble, .APRSPacketMessageDateTime, .APRSPacketSpeed, .APRSPacketcourse, .APRSPacketAltitude, .APRSPacketMessageType, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageText, .APRSPacketMessageSeq, .APRSPacketMessageJobID, txtPositionDirectory)
                End If

                ' Unknown types are acknowledged and stop here, so they never reach the Select
                ' Case at the end.
                If .APRSPacketMessageType = APRSlib2.MessageType.UnknownMessage Then
                    AckMessage(.APRSPacketSource, .APRSPacketDest, .APRSPacketMessageSeq, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageSeq)
                    Exit Sub
                ElseIf Not (.APRSPacketMessageType = APRSlib2.MessageType.JobDelete _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobAdd _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobDecline _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobAccept _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobComplete) _
AndAlso ((.APRSPacketDest <> "ISERVD") _
And ((.APRSPacketMessageTo <> "ISERV" And .APRSPacketMessageAck = False) Or (.APRSPacketMessageFrom <> "ISERV" And .APRSPacketMessageAck = True))) Then
                    ' Reached when the line is not a job message and was not sent to ISERVD, and
                    ' is either an ordinary message not addressed to ISERV or an acknowledgement
                    ' not from ISERV. A message from A to B is relayed here, while one from A to
                    ' ISERV goes on to the later branches.
                    If .APRSPacketMessageAck = True Then
                        'Acknowledge moessage, push in queue and log
                        'MSG1,ACK$APRSMsgCallRecd,APRSMsgSeqRecd
                        MessageLine = GenerateMessageLine("ISERV", .APRSPacketMessageFrom, .APRSPacketMessageType, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageJobID & " " & .APRSPacketMessageText, .APRSPacketMessageSeq)
                        ' For an acknowledgement the new line is addressed to its from call, and
                        ' for a message to its to call. In both cases the row is keyed by the
                        ' packet's to and from calls with mode ACK, and it repeats every 5 seconds
                        ' starting 2 seconds from now.
                        AddToOutgoing(.APRSPacketMessageTo, .APRSPacketMessageFrom, MessageLine, .APRSPacketMessageSeq, 0, "ACK", 5, 2)
                    Else
                        'Acknowledge moessage, push in queue and log and create relay
                        'MSG1,ACK$APRSMsgCallRecd,APRSMsgSeqRecd
                        MessageLine = GenerateMessageLine("ISERV", .APRSPacketMessageTo, .APRSPacketMessageType, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageJobID & " " & .APRSPacketMessageText, .APRSPacketMessageSeq)
                        AddToOutgoing(.APRSPacketMessageTo, .APRSPacketMessageFrom, MessageLine, .APRSPacketMessageSeq, 0, "ACK", 5, 2)
                    End If
                    Exit Sub
                ElseIf .APRSPacketMessageAck = True Then

                    ' Removes queued rows whose from and to calls equal this acknowledgement's
                    ' from and to calls and whose ID equals its sequence, so the queue stops
                    ' resending them.
                    DeleteFromList(.APRSPacketMessageTo, .APRSPacketMessageFrom, .APRSPacketMessageSeq)
                    Exit Sub
                ElseIf (.APRSPacketMessageType = APRSlib2.MessageType.JobDelete _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobAdd _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobDecline _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobAccept _
Or .APRSPacketMessageType = APRSlib2.MessageType.JobComplete) Then
                    ' Get Log and insert Job
                    LogUpdateJobAsXML(.APRSPacketMessageJobID, .APRSPacketMessageType, getDriverIDfromNAme(.APRSPacketSource), GetVehicleIDfromName(.APRSPacketSource), txtPositionDirectory)
                    ' The job message has just been written as a Job XML file, with vehicle and
                    ' driver IDs looked up from the packet source. The forwarded copy gets a fresh
                    ' ID from GenerateMessageSequence.
                    Dim SequentialID As String = GenerateMessageSequence()

                    ' Jobs addressed to ISERV keep the sender as source and are queued with mode
                    ' ACK, while others are re-sourced as ISERV with an empty mode. Both repeat
                    ' every 30 seconds, and then the sender gets a SpecialAckMessage.
                    If .APRSPacketMessageTo = "ISERV" Then
                        MessageLine = GenerateMessageLine("ISERV", .APRSPacketMessageTo, .APRSPacketMessageType, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageJobResult & .APRSPacketMessageJobID & " " & .APRSPacketMessageText, SequentialID)
                        AddToOutgoing(.APRSPacketMessageTo, "ISERV", MessageLine, SequentialID, 0, "ACK", 30, 2)
                    Else
                        MessageLine = GenerateMessageLine("ISERV", .APRSPacketMessageTo, .APRSPacketMessageType, "ISERV", .APRSPacketMessageTo, .APRSPacketMessageJobResult & .APRSPacketMessageJobID & " " & .APRSPacketMessageText, SequentialID)

                        AddToOutgoing(.APRSPacketMessageTo, "ISERV", MessageLine, SequentialID, 0, "", 30, 2)
                    End If
                    SpecialAckMessage(.APRSPacketMessageFrom, "ISERV", .APRSPacketMessageSeq, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageSeq)
                Else
                    ' Everything else, including logins and list requests addressed to ISERV, is
                    ' acknowledged before the Select Case below handles it.
                    AckMessage(.APRSPacketSource, .APRSPacketDest, .APRSPacketMessageSeq, .APRSPacketMessageFrom, .APRSPacketMessageTo, .APRSPacketMessageSeq)
                End If

                ' Reached only after the job branch or the plain acknowledgement branch, since
                ' every earlier branch exits.
                Select Case .APRSPacketMessageType
                    Case APRSlib2.MessageType.Login
                        LoginUser(.APRSPacketMessageFrom, .APRSPacketMessageText)
                    Case APRSlib2.MessageType.UserGetAll
                        GetAllUsers(.APRSPacketMessageFrom)
                    Case iMessage.APRSlib2.MessageType.GetAllJobs
                        GetAllJobs(.APRSPacketMessageFrom)

                End Select

            End If
        End With
    End Sub


    ''' <summary>
    ''' Queues an acknowledgement line from FromCall to toCall that echoes MessageSeq. The queue row
    ''' is keyed by MessageTo and MessageFrom, repeats every 5 seconds and first goes out 2 seconds
    ''' from now.
    ''' </summary>
    Public Sub AckMessage(ByVal toCall As String, ByVal FromCall As String, ByVal MsgID As String, ByVal MessageFrom As String, ByVal MessageTo As String, ByVal MessageSeq As String)
        Dim MessageLine As String = GenerateMessageLine(FromCall, toCall, APRSlib2.MessageType.Ack, MessageFrom, MessageTo, "ACK", MessageSeq)
        AddToOutgoing(MessageTo, MessageFrom, MessageLine, MessageSeq, 0, "", 5, 2)
    End Sub

    ''' <summary>
    ''' Builds the same acknowledgement line as AckMessage, but keys the queue row by toCall and
    ''' FromCall instead of MessageTo and MessageFrom, which changes what the duplicate checks and
    ''' DeleteFromList compare against.
    ''' </summary>
    Public Sub SpecialAckMessage(ByVal toCall As String, ByVal FromCall As String, ByVal MsgID As String, ByVal MessageFrom As String, ByVal MessageTo As String, ByVal MessageSeq As String)
        Dim MessageLine As String = GenerateMessageLine(FromCall, toCall, APRSlib2.MessageType.Ack, MessageFrom, MessageTo, "ACK", MessageSeq)
        AddToOutgoing(toCall, FromCall, MessageLine, MessageSeq, 0, "", 5, 2)
    End Sub

    ''' <summary>
    ''' Returns True (-1) when a row already has the same from call, to call, mode and message ID,
    ''' and False (0) otherwise; an empty grid returns False at once. Cells are uppercased before
    ''' comparing but the arguments are not, so a match needs the caller to pass uppercase calls and
    ''' IDs.
    ''' </summary>
    Public Function IsItInOutgoingQueue(ByVal toCall As String, ByVal FromCall As String, ByVal MessageLine As String, ByVal MsgID As String, ByVal Expiry As Double, ByVal mode As String) As Integer

        Dim I As Integer
        With queueSpread
            If .MaxRows < 1 Then Return False
            For I = 1 To .MaxRows
                .Row = I
                .Col = MessageQueue_FromCall
                If UCase(.Value) = FromCall Then
                    .Col = MessageQueue_ToCall
                    If UCase(.Value) = toCall Then
                        .Col = Messagequeue_Ack
                        If .Value = mode Then
                            .Col = MessageQueue_MessageID
                            If UCase(.Value) = MsgID Then
                                ' Log Item is already in the outgoing queue
                                Return True
                            End If
                        End If
                    End If
                End If


            Next
            Return False
        End With

    End Function
    ' Check that a job is not in Outgoing messages twice
    Public Function IsTheJobInOutgoingQueue(ByVal toCall As String, ByVal FromCall As String, ByVal MessageLine As String, ByVal MsgID As String, ByVal Expiry As Double, ByVal mode As String) As Integer

        Dim I As Integer

        ' The new line is decoded to get its job ID, and a line without one returns 0, so only job
        ' lines are checked here. Each queued row with the same from and to call is decoded in
        ' turn, and a matching job ID returns True whatever its message ID or mode, so a job is
        ' queued only once per pair of calls.
        Dim MyCore As New APRSlib2
        MyCore.aprs_decode(MessageLine)

        Dim JobID As String
        JobID = MyCore.APRSPacketMessageJobID

        If Len(JobID) = 0 Then
            Return 0
        End If

        With queueSpread
            If .MaxRows < 1 Then Return False
            For I = 1 To .MaxRows
                .Row = I
                .Col = MessageQueue_FromCall
                ' Only check messages from sender
                If UCase(.Value) = FromCall Then
                    .Col = MessageQueue_ToCall
                    ' Only check messages sent to recipient
                    If UCase(.Value) = toCall Then
                        .Col = MessageQueue_Message
                        ' One decoder instance is reused for every queued line; JobID still holds
                        ' the new line's value because it was copied out beforehand.
                        MyCore.aprs_decode(.Value)
                        If JobID = MyCore.APRSPacketMessageJobID Then
                            ' Log Item is already in the outgoing queue
                            Return True
                        End If
                    End If
                End If
            Next
            Return False
        End With

    End Function

    ''' <summary>
    ''' Single entry point for queuing. It rejects a line already queued with the same calls, mode
    ''' and ID, or one carrying a job already queued between the same calls. Otherwise it appends a
    ''' row holding the uppercased calls, the line, its ID, the expiry, the repeat interval in
    ''' seconds, the first send time and the mode. For example, sendevery 30 with InitialOffset 2
    ''' stores a send time two seconds from now.
    ''' </summary>
    Public Sub AddToOutgoing(ByVal toCall As String, ByVal FromCall As String, ByVal MessageLine As String, ByVal MsgID As String, ByVal Expiry As Double, ByVal mode As String, ByVal sendevery As Integer, ByVal InitialOffset As Integer)
        With queueSpread

            ' Both checks run before the ID is filled in, so they compare the MsgID exactly as the
            ' caller gave it.
            If IsItInOutgoingQueue(toCall, FromCall, MessageLine, MsgID, Expiry, mode) = True Then Exit Sub

            If IsTheJobInOutgoingQueue(toCall, FromCall, MessageLine, MsgID, Expiry, mode) = True Then Exit Sub
            ' Effectively ID and store the send command
            ' Work out next available ID
            If Len(MsgID) < 15 Then MsgID = GetMessageIDfromLine(MessageLine)

            ' By this point any ID shorter than 15 characters, empty included, has been replaced
            ' by the 15 characters GetMessageIDfromLine takes from the line. Empty calls only
            ' raise a message box, and the row is still added.
            If Len(FromCall) = 0 Or Len(toCall) = 0 Then
                MsgBox("juishads")

            End If

            ' The row is appended at the end, so the queue keeps arrival order.
            .MaxRows = .MaxRows + 1
            .Row = .MaxRows
            .Col = MessageQueue_FromCall
            .Value = UCase(FromCall)
            .Col = MessageQueue_ToCall
            .Value = UCase(toCall)
            .Col = MessageQueue_Message
            ' The message cell's edit length is raised to 256 characters before the line is
            ' stored.
            .TypeMaxEditLen = 256
            .Value = MessageLine
            .Col = MessageQueue_MessageID
            .Value = MsgID
            .Col = MessageQueue_Expiry
            .Value = Expiry
            .Col = MessageQueue_SendEvery
            .Value = sendevery

            .Col = MessageQueue_SendAt
            ' SendAt is absolute: Now plus InitialOffset seconds.
            .Value = Now.AddSeconds(InitialOffset)
            .Col = Messagequeue_Ack
            ' If the third character after the first colon is a space, the row's mode becomes ACK
            ' whatever the caller passed; the duplicate check above used the caller's mode.
            If Mid(MessageLine, InStr(MessageLine, ":") + 3, 1) = " " Then
                mode = "ACK"
            End If
            .Value = mode
        End With

    End Sub


End Class
