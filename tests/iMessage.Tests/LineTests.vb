''' <summary>
''' The message line: what MessageLib builds, APRSlib2 reads back, and what it refuses.
''' </summary>
Public Class LineTests

    ''' <summary>
    ''' Each call builds a fresh decoder and runs aprs_decode once, so every assertion reads the
    ''' flags and fields of that one line alone and nothing is carried over from a line decoded
    ''' earlier.
    ''' </summary>
    Private Shared Function Decode(ByVal line As String) As APRSlib2
        Dim d As New APRSlib2()
        d.aprs_decode(line)
        Return d
    End Function

    <Fact>
    Public Sub JobLinesDecodeToTheirIdStatusAndWords()
        ' The expected values split the text "b1797000000TRUCK Fix the gate" into the result
        ' letter "b", the fifteen characters "1797000000TRUCK" as the job ID, and the words after
        ' the space as the message text.
        Dim d = Decode(GenerateMessageLine("TRUCK1", "ISERV", APRSlib2.MessageType.JobAdd, "TRUCK1", "TRUCK2", "b1797000000TRUCK Fix the gate", 0))
        Assert.True(d.APRSMessageGood)
        Assert.Equal({"TRUCK1", "ISERV", "TRUCK1", "TRUCK2", "b", "1797000000TRUCK", "Fix the gate"}, {d.APRSPacketSource, d.APRSPacketDest, d.APRSPacketMessageFrom, d.APRSPacketMessageTo, d.APRSPacketMessageJobResult, d.APRSPacketMessageJobID, d.APRSPacketMessageText})
        Assert.Equal(APRSlib2.MessageType.JobAdd, d.APRSPacketMessageType)
        Assert.False(d.APRSPacketMessageAck)
        ' ReAssignJobTO puts "RE:" straight after the ID.
        d = Decode(GenerateMessageLine("TRUCK1", "TRUCK3", APRSlib2.MessageType.JobAdd, "TRUCK1", "TRUCK3", "b1797000001TRUCKRE:Fix", 0))
        ' No space follows the ID here, yet the expected ID is still the same fifteen characters
        ' and "RE:Fix" stays whole as the text.
        Assert.Equal({"1797000001TRUCK", "RE:Fix"}, {d.APRSPacketMessageJobID, d.APRSPacketMessageText})
        ' A JobDelete text starts directly with the ID and has no result letter, so the expected
        ' job result is empty; this call also passes an empty sequence instead of 0.
        d = Decode(GenerateMessageLine("TRUCK2", "ISERV", APRSlib2.MessageType.JobDelete, "TRUCK2", "TRUCK1", "1797000000TRUCK Reassigned", ""))
        Assert.Equal({"1797000000TRUCK", "Reassigned", ""}, {d.APRSPacketMessageJobID, d.APRSPacketMessageText, d.APRSPacketMessageJobResult})
        ' An accept carries only the ID, with no words after it.
        d = Decode(GenerateMessageLine("TRUCK2", "ISERV", APRSlib2.MessageType.JobAccept, "TRUCK2", "ISERV", "1797000000TRUCK", 0))
        Assert.Equal(APRSlib2.MessageType.JobAccept, d.APRSPacketMessageType)
        Assert.Equal("1797000000TRUCK", d.APRSPacketMessageJobID)
    End Sub

    <Fact>
    Public Sub SequencesAreKeptOrMadeNewAndNeverRepeat()
        ' A fifteen-digit sequence given to the builder must come back unchanged from the decoder.
        Dim d = Decode(GenerateMessageLine("A1", "ISERV", APRSlib2.MessageType.P2PMessage, "A1", "B1", "hello", "123456789012345"))
        Assert.Equal("123456789012345", d.APRSPacketMessageSeq)
        Assert.Equal("hello", d.APRSPacketMessageText)
        Dim seen As New Collections.Generic.HashSet(Of String)
        ' The five inputs 0, "", fifteen zeros, 0 and "" must each decode to a fifteen-character
        ' sequence different from all the others; HashSet.Add returns False on a repeat and fails
        ' the test.
        For Each s In {0, "", "000000000000000", 0, ""}
            Dim seq = Decode(GenerateMessageLine("A1", "ISERV", APRSlib2.MessageType.Null, "A1", "ISERV", "A1", s)).APRSPacketMessageSeq
            Assert.Equal(15, seq.Trim().Length)
            Assert.True(seen.Add(seq))
        Next
    End Sub

    <Fact>
    Public Sub PositionReportsDecodeBackToPositionAndTime()
        Dim d = Decode(GeneratePositionLine("CAR1", "ISERV", -34.39037, 150.88205, 55, 270, 123, "Joe"))
        Assert.True(d.APRSPositionGood)
        Assert.Equal(APRSlib2.MessageType.PositionReport, d.APRSPacketMessageType)
        ' The coordinates only need to match to four decimal places after the round trip.
        Assert.Equal(-34.39037, d.APRSPacketLatDouble, 4)
        Assert.Equal(150.88205, d.APRSPacketLongDouble, 4)
        Assert.Equal({55, 270, 123}, {d.APRSPacketSpeed, d.APRSPacketcourse, d.APRSPacketAltitude})
        Assert.InRange(d.APRSPacketDateTime, Now.AddMinutes(-1), Now.AddMinutes(1))
        ' The sample that Button11_Click sends.
        d = Decode(GenerateMessageLine("A1", "ISERV", APRSlib2.MessageType.PositionReport, "A1", "ISERV", "2004010319122315052923E3423422S0000000", 0))
        Assert.True(d.APRSPositionGood)
        Assert.Equal(New Date(2004, 1, 3, 19, 12, 23), d.APRSPacketDateTime)
        Assert.Equal(-(34 + 23.422 / 60), d.APRSPacketLatDouble, 6)
        Assert.Equal(150 + 52.923 / 60, d.APRSPacketLongDouble, 6)
        ' The same line turned into a GPRMC sentence must carry the time 19:12:23 as "191223.000"
        ' with status A.
        Assert.StartsWith("$GPRMC,191223.000,A,", New MessageQueue(Nothing).APRSGPRMCLine(GenerateMessageLine("A1", "ISERV", APRSlib2.MessageType.PositionReport, "A1", "ISERV", "2004010319122315052923E3423422S0000000", 0)))
        ' A payload cut short after the longitude digits, with an X in place of the latitude, must
        ' not count as a position.
        Assert.False(Decode(GenerateMessageLine("A1", "ISERV", APRSlib2.MessageType.PositionReport, "A1", "ISERV", "20040103191223150529X", 0)).APRSPositionGood)
    End Sub

    <Fact>
    Public Sub LinesThatAreNotMessagesAreRefused()
        Dim good = GenerateMessageLine("A1", "ISERV", APRSlib2.MessageType.Login, "A1", "ISERV", "A1", 0)
        ' The bad lines are a bare header with no colon part, the type marker ":U" changed to
        ' ":X", the first 30 characters only, and everything before the first colon replaced by
        ' "ISERV".
        For Each bad In {"A1>ISERV", Replace(good, ":U", ":X"), Left(good, 30), "ISERV:" + Mid(good, InStr(good, ":") + 1)}
            Dim d = Decode(bad)
            ' The line itself is passed as the failure message, so a failing case names which
            ' variant was accepted.
            Assert.False(d.APRSMessageGood Or d.APRSPositionGood, bad)
        Next
        ' The unchanged line decodes, so each refusal above comes only from its edit.
        Assert.True(Decode(good).APRSMessageGood)
    End Sub
End Class
