''' <summary>
''' Builds the lines that APRSlib2.aprs_decode reads (the layout is described there).
''' </summary>
Public Module MessageLib

    Private SequenceCounter As Integer = New Random().Next(0, 36 ^ 4)
    Private ReadOnly lckSequence As New Object

    ''' <summary>
    ''' An empty or zero Sequence takes a new one from GenerateMessageSequence.
    ''' </summary>
    Public Function GenerateMessageLine(ByVal Source As String, ByVal Dest As String, ByVal MessageType As APRSlib2.MessageType, ByVal MessageFrom As String, ByVal MessageTo As String, ByVal Text As String, ByVal Sequence As Object) As String
        Dim seq As String = CStr(Sequence)
        If Len(seq) = 0 OrElse (IsNumeric(seq) AndAlso Val(seq) = 0) Then seq = GenerateMessageSequence()
        Return Source + ">" + Dest + ":U1" + Chr(MessageType) + Mid$(MessageFrom + Space(8), 1, 8) + Mid$(MessageTo + Space(8), 1, 8) + Mid$(seq + Space(15), 1, 15) + Text
    End Function

    ''' <summary>
    ''' Ten digits of seconds since 1970 and five base-36 digits of a counter that starts at a
    ''' random value, so two stations seldom meet and one run never repeats itself.
    ''' </summary>
    Public Function GenerateMessageSequence() As String
        Dim n As Integer
        Dim tail As String = ""
        SyncLock lckSequence
            SequenceCounter = (SequenceCounter + 1) Mod (36 ^ 5)
            n = SequenceCounter
        End SyncLock
        Do While Len(tail) < 5
            tail = Mid$("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", (n Mod 36) + 1, 1) + tail
            n = n \ 36
        Loop
        Return Format(DateDiff("s", DateSerial(1970, 1, 1), Now), "0000000000") + tail
    End Function

    Public Function GeneratePositionLine(ByVal Source As String, ByVal Dest As String, ByVal Lat As Double, ByVal Lon As Double, ByVal Speed As Integer, ByVal Heading As Integer, ByVal Altitude As Integer, ByVal Driver As String) As String
        Dim text As String = Format(Now, "yyyyMMddHHmmss") + Minutes(Lon, 3) + IIf(Lon < 0, "W", "E") + Minutes(Lat, 2) + IIf(Lat < 0, "S", "N")
        text = text + Format(Speed, "000") + Format(Heading, "000") + CStr(Altitude)
        If Len(Driver) > 0 Then text = text + " " + Driver
        Return GenerateMessageLine(Source, Dest, APRSlib2.MessageType.PositionReport, Source, Dest, text, "")
    End Function

    ''' <summary>
    ''' Whole degrees in the given digits, then minutes in thousandths (five digits).
    ''' </summary>
    Private Function Minutes(ByVal Degrees As Double, ByVal Digits As Integer) As String
        Dim thousandths As Long = Math.Round(Math.Abs(Degrees) * 60000)
        Return Format(thousandths \ 60000, New String("0"c, Digits)) + Format(thousandths Mod 60000, "00000")
    End Function
End Module
