Partial Public Class frmReassign

    'The window whose job is reassigned
    Public SetParent As frmMain
    Dim JobFromCall As String
    Dim JobMessageID As String
    Dim JobMessageText As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub ListClear()
        ListBox1.Items.Clear()
    End Sub

    Public Sub ListAdd(ByVal Item As String)
        ListBox1.Items.Add(Item)
    End Sub

    ''' <summary>
    ''' The job that the choice applies to, as ReAssignJobTO takes it.
    ''' </summary>
    Public Sub ListInit(ByVal FromCall As String, ByVal MessageID As String, ByVal MessageText As String)
        JobFromCall = FromCall
        JobMessageID = MessageID
        JobMessageText = MessageText
    End Sub

    ''' <summary>
    ''' "Cancel" changes nothing, "Delete" withdraws the job, a vehicle gets the job anew.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Select Case ListBox1.SelectedItem
            Case "Cancel"
            Case "Delete"
                SetParent.ReAssignJobTO("DELETE", JobFromCall, JobMessageID, JobMessageText)
            Case Else
                SetParent.ReAssignJobTO(ListBox1.SelectedItem, JobFromCall, JobMessageID, JobMessageText)
        End Select
        Me.Close()
    End Sub
End Class
