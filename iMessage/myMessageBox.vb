' A simple message dialog: Create sets the caption and label text, Load runs the resize layout
' once, and each resize sizes the label and centres the button below it; the button closes the
' form.
Partial Public Class myMessageBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub myMessageBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Calls the resize handler, which ignores its arguments, so the layout is set before first
        ' display.
        myMessageBox_Resize(Nothing, Nothing)
    End Sub

    Public Sub Create(ByVal Text As String, ByVal title As String)
        Me.Text = title
        Label1.Text = Text
    End Sub

    Private Sub myMessageBox_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        With Label1
            ' For example, with a form height of 200 and a button height of 23, the label gets 131
            ' and the button top is CInt(142.5), which rounds to 142.
            .Height = Me.Height - 3 * Button1.Height
        End With
        With Button1
            .Left = CInt((Me.Width - .Width) / 2)
            .Top = CInt(Label1.Height + .Height / 2)
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
