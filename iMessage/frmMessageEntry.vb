Partial Public Class frmMessageEntry

    'The window whose callsign and queue the message goes through
    Public SetParent As frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Queues a P2P message as the P2P tab's Send does, then closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim MessageLine As String
        MessageLine = MessageLib.GenerateMessageLine(SetParent.settingUserCallsign, "ISERV", APRSlib2.MessageType.P2PMessage, SetParent.settingUserCallsign, TextBox1.Text, TextBox2.Text, 0)
        SetParent.AddMessageQueue(MessageLine, 60, 2)
        Me.Close()
    End Sub
End Class
