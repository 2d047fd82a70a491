''' <summary>
''' Reads one message line as the stations and SmartConnect exchange it:
''' "SOURCE>DEST:" then, from the colon at c, "U" at c+1, the format "1" at c+2, the type as one
''' character at c+3 (a space on an acknowledgement), MessageFrom and MessageTo in eight
''' characters each from c+4, the 15-character sequence from c+20 and the text from c+35.
''' </summary>
Public Class APRSlib2

    ''' <summary>
    ''' Each value is the character code of the type character at c+3. Ack 32 is the space, 97 to
    ''' 122 are "a" to "z" and 65 to 85 are "A" to "U". aprs_decode stores any other character's
    ''' code as it is, outside the named values.
    ''' </summary>
    Public Enum MessageType
        Ack = 32
        Null = 97
        JobAdd = 98
        JobAccept = 99
        JobDecline = 100
        JobComplete = 101
        JobDelete = 102
        P2PMessage = 103
        MessageRead = 104
        Login = 105
        Logout = 106
        UserAdd = 107
        UserGetAll = 108
        GetAllJobs = 109
        UserAuthorized = 110
        PositionReport = 111
        FuelPurchase = 112
        BinLift = 113
        BinLiftSample = 114
        PhoneCallIn = 115
        PhoneCallOut = 116
        PhoneCallDuraction = 117
        UnknownMessage = 118
        Version = 119
        UnitPowerUp = 120
        UnitPowerDown = 121
        OverSpeed = 122
        Accident = 65
        Emergency = 66
        Police = 67
        Fire = 68
        Ambulance = 69
        PhoneUnlock = 70
        PhoneLock = 71
        GpsRateChange = 72
        DelayNotify = 73
        MechanicalProblem = 74
        RequestPosAndSpeed = 75
        GotoPosition = 76
        SMSmessage = 77
        EmailMessage = 78
        FileDataTransfer = 79
        FileDelete = 80
        FileRename = 81
        FileAttrib = 82
        FileClose = 83
        FileOpen = 84
        FileStatus = 85
    End Enum

    ''' <summary>
    ''' The fields below hold the result of the last aprs_decode call, and each call resets every
    ''' one of them first.
    ''' </summary>
    Public APRSPacketSource As String
    Public APRSPacketDest As String
    Public APRSPacketMessageType As MessageType
    Public APRSPacketMessageFrom As String
    Public APRSPacketMessageTo As String
    Public APRSPacketMessageSeq As String
    Public APRSPacketMessageText As String
    Public APRSPacketMessageAck As Boolean
    Public APRSPacketMessageJobID As String
    Public APRSPacketMessageJobResult As String
    ''' <summary>
    ''' Set to the time of decoding, not read from the line.
    ''' </summary>
    Public APRSPacketMessageDateTime As Date
    ''' <summary>
    ''' True once the header and any job fields parse. A bad position in a PositionReport still
    ''' leaves it True.
    ''' </summary>
    Public APRSMessageGood As Boolean

    Public APRSPositionGood As Boolean
    Public APRSPacketDateTime As Date
    Public APRSPacketLatDouble As Double
    Public APRSPacketLongDouble As Double
    Public APRSPacketSpeed As Integer
    Public APRSPacketcourse As Integer
    Public APRSPacketAltitude As Integer

    Public Sub aprs_decode(ByVal inputline As String)
        Dim c As Integer
        Dim hop As String
        Dim body As String

        APRSPacketSource = "" : APRSPacketDest = "" : APRSPacketMessageType = MessageType.UnknownMessage
        APRSPacketMessageFrom = "" : APRSPacketMessageTo = "" : APRSPacketMessageSeq = ""
        APRSPacketMessageText = "" : APRSPacketMessageAck = False
        APRSPacketMessageJobID = "" : APRSPacketMessageJobResult = ""
        APRSPacketMessageDateTime = Now : APRSMessageGood = False
        APRSPositionGood = False : APRSPacketDateTime = Nothing
        APRSPacketLatDouble = 0 : APRSPacketLongDouble = 0
        APRSPacketSpeed = 0 : APRSPacketcourse = 0 : APRSPacketAltitude = 0

        ' c is the 1-based position of the first colon, and every field below is counted from it.
        c = InStr(inputline, ":")
        ' The 15-character sequence ends at c+34, so the line must reach that length. For "A>B:" c
        ' is 4, so at least 38 characters are needed. The format character at c+2 is not checked.
        If c = 0 OrElse Len(inputline) < c + 34 OrElse Mid$(inputline, c + 1, 1) <> "U" Then Exit Sub
        hop = Mid$(inputline, 1, c - 1)
        ' A result of 0 means there is no ">", and 1 means the source is empty; both are rejected.
        If InStr(hop, ">") < 2 Then Exit Sub
        APRSPacketSource = Mid$(hop, 1, InStr(hop, ">") - 1)
        APRSPacketDest = Mid$(hop, InStr(hop, ">") + 1)
        APRSPacketMessageType = Asc(Mid$(inputline, c + 3, 1))
        APRSPacketMessageAck = (APRSPacketMessageType = MessageType.Ack)
        ' Trim drops the spaces that GenerateMessageLine adds to fill eight characters.
        APRSPacketMessageFrom = Trim(Mid$(inputline, c + 4, 8))
        APRSPacketMessageTo = Trim(Mid$(inputline, c + 12, 8))
        ' Kept untrimmed at 15 characters, because the acknowledgement and SmartConnect's Fresh
        ' reuse it as it stands.
        APRSPacketMessageSeq = Mid$(inputline, c + 20, 15)
        ' Left untrimmed so the job and position layouts below can count from its first character.
        body = Mid$(inputline, c + 35)
        APRSPacketMessageText = Trim(body)

        Select Case APRSPacketMessageType
            Case MessageType.JobAdd
                ' Status character, 15-character job ID, then the words (after one space, if any).
                If Len(body) < 16 Then Exit Sub
                ' For "b1797000000TRUCK Fix the gate" the result is "b", the job ID is
                ' "1797000000TRUCK" and the text is "Fix the gate".
                APRSPacketMessageJobResult = Mid$(body, 1, 1)
                APRSPacketMessageJobID = Mid$(body, 2, 15)
                APRSPacketMessageText = Trim(Mid$(body, 17))
            Case MessageType.JobAccept, MessageType.JobDecline, MessageType.JobComplete, MessageType.JobDelete
                ' A shorter body returns here, with APRSMessageGood still False.
                If Len(body) < 15 Then Exit Sub
                APRSPacketMessageJobID = Mid$(body, 1, 15)
                APRSPacketMessageText = Trim(Mid$(body, 16))
            Case MessageType.PositionReport
                APRSPositionGood = DecodePosition(body)
        End Select
        APRSMessageGood = True
    End Sub

    ''' <summary>
    ''' yyyyMMddHHmmss, longitude dddmmmmm and E/W, latitude ddmmmmm and N/S (whole minutes and
    ''' thousandths), speed and course in three digits each, then the altitude's digits.
    ''' </summary>
    Private Function DecodePosition(ByVal body As String) As Boolean
        Dim alt As String = ""
        Dim i As Integer
        ' The 14 date digits, 8+1 longitude, 7+1 latitude, and 3+3 speed and course fill 37
        ' characters, so at least one altitude character must follow.
        If Len(body) < 38 Then Return False
        If Not Date.TryParseExact(Mid$(body, 1, 14), "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, APRSPacketDateTime) Then Return False
        If Not (IsNumeric(Mid$(body, 15, 8)) And IsNumeric(Mid$(body, 24, 7)) And IsNumeric(Mid$(body, 32, 6))) Then Return False
        ' Degrees, then minutes in thousandths: "15112345" gives 151 + 12345/60000 = 151.20575.
        APRSPacketLongDouble = Val(Mid$(body, 15, 3)) + Val(Mid$(body, 18, 5)) / 60000
        ' W negates the value, E keeps it, and any other letter fails the position.
        If Mid$(body, 23, 1) = "W" Then APRSPacketLongDouble = -APRSPacketLongDouble Else If Mid$(body, 23, 1) <> "E" Then Return False
        ' Two degree digits: "3352000" gives 33 + 52000/60000, about 33.8667.
        APRSPacketLatDouble = Val(Mid$(body, 24, 2)) + Val(Mid$(body, 26, 5)) / 60000
        If Mid$(body, 31, 1) = "S" Then APRSPacketLatDouble = -APRSPacketLatDouble Else If Mid$(body, 31, 1) <> "N" Then Return False
        APRSPacketSpeed = Val(Mid$(body, 32, 3))
        APRSPacketcourse = Val(Mid$(body, 35, 3))
        ' Collects the altitude's digits from character 38, allowing a leading "-" only there. It
        ' stops at the first other character, such as the space GeneratePositionLine puts before a
        ' driver name. body(i - 1) turns the 1-based position into the 0-based index.
        For i = 38 To Len(body)
            If Not (Char.IsDigit(body(i - 1)) Or (i = 38 And body(i - 1) = "-")) Then Exit For
            alt = alt + body(i - 1)
        Next
        ' An empty collection, or a lone "-", is not numeric and fails the position.
        If Not IsNumeric(alt) Then Return False
        APRSPacketAltitude = CInt(alt)
        Return True
    End Function
End Class
