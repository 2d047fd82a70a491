Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents AxvaSpread1 As AxRalraNo.AxvaSpread
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents AxvaOutgoingMessageQueue As AxRalraNo.AxvaSpread
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents AxvaLiveMessages As AxRalraNo.AxvaSpread
    Friend WithEvents axvaJobQueue As AxRalraNo.AxvaSpread
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Phone As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents JobRequest As System.Windows.Forms.TabPage
    Friend WithEvents FuelPurchase As System.Windows.Forms.TabPage
    Friend WithEvents Login As System.Windows.Forms.TabPage
    Friend WithEvents LiveData As System.Windows.Forms.TabPage
    Friend WithEvents HistoricalData As System.Windows.Forms.TabPage
    Friend WithEvents OutgoingQueue As System.Windows.Forms.TabPage
    Friend WithEvents BinLift As System.Windows.Forms.TabPage
    Friend WithEvents MyJobQueue As System.Windows.Forms.TabPage
    Friend WithEvents AxvaAllJobQueue As AxRalraNo.AxvaSpread
    Friend WithEvents AllJobsQueue As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents P2Ptab As System.Windows.Forms.TabPage
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ClientTCP As Dart.PowerTCP.Sockets.Tcp
    Friend WithEvents DebugMode As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents tabVehicles As System.Windows.Forms.TabPage
    Friend WithEvents ListVehicles As System.Windows.Forms.ListBox
    Friend WithEvents InQueue As System.Windows.Forms.TabPage
    Friend WithEvents IncomingQueue As System.Windows.Forms.ListBox
    Friend WithEvents AllUsersPage As System.Windows.Forms.TabPage
    Friend WithEvents AllUsers As System.Windows.Forms.ListBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents InputText As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Login = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.AllJobsQueue = New System.Windows.Forms.TabPage
        Me.AxvaAllJobQueue = New AxRalraNo.AxvaSpread
        Me.MyJobQueue = New System.Windows.Forms.TabPage
        Me.axvaJobQueue = New AxRalraNo.AxvaSpread
        Me.BinLift = New System.Windows.Forms.TabPage
        Me.Button2 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.JobRequest = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.P2Ptab = New System.Windows.Forms.TabPage
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.FuelPurchase = New System.Windows.Forms.TabPage
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Phone = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.OutgoingQueue = New System.Windows.Forms.TabPage
        Me.AxvaOutgoingMessageQueue = New AxRalraNo.AxvaSpread
        Me.InQueue = New System.Windows.Forms.TabPage
        Me.IncomingQueue = New System.Windows.Forms.ListBox
        Me.AllUsersPage = New System.Windows.Forms.TabPage
        Me.AllUsers = New System.Windows.Forms.ListBox
        Me.HistoricalData = New System.Windows.Forms.TabPage
        Me.tabVehicles = New System.Windows.Forms.TabPage
        Me.ListVehicles = New System.Windows.Forms.ListBox
        Me.LiveData = New System.Windows.Forms.TabPage
        Me.AxvaLiveMessages = New AxRalraNo.AxvaSpread
        Me.Button6 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.DebugMode = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ClientTCP = New Dart.PowerTCP.Sockets.Tcp(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.Button10 = New System.Windows.Forms.Button
        Me.InputText = New System.Windows.Forms.TextBox
        Me.TabControl1.SuspendLayout()
        Me.Login.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.AllJobsQueue.SuspendLayout()
        CType(Me.AxvaAllJobQueue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MyJobQueue.SuspendLayout()
        CType(Me.axvaJobQueue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BinLift.SuspendLayout()
        Me.JobRequest.SuspendLayout()
        Me.P2Ptab.SuspendLayout()
        Me.FuelPurchase.SuspendLayout()
        Me.Phone.SuspendLayout()
        Me.OutgoingQueue.SuspendLayout()
        CType(Me.AxvaOutgoingMessageQueue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InQueue.SuspendLayout()
        Me.AllUsersPage.SuspendLayout()
        Me.tabVehicles.SuspendLayout()
        Me.LiveData.SuspendLayout()
        CType(Me.AxvaLiveMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 480)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(124, 37)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Connect"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.Login)
        Me.TabControl1.Controls.Add(Me.AllJobsQueue)
        Me.TabControl1.Controls.Add(Me.MyJobQueue)
        Me.TabControl1.Controls.Add(Me.JobRequest)
        Me.TabControl1.Controls.Add(Me.FuelPurchase)
        Me.TabControl1.Controls.Add(Me.Phone)
        Me.TabControl1.Controls.Add(Me.AllUsersPage)
        Me.TabControl1.Controls.Add(Me.tabVehicles)
        Me.TabControl1.Controls.Add(Me.OutgoingQueue)
        Me.TabControl1.Controls.Add(Me.P2Ptab)
        Me.TabControl1.Controls.Add(Me.BinLift)
        Me.TabControl1.Controls.Add(Me.InQueue)
        Me.TabControl1.Controls.Add(Me.HistoricalData)
        Me.TabControl1.Controls.Add(Me.LiveData)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1104, 452)
        Me.TabControl1.TabIndex = 15
        '
        'Login
        '
        Me.Login.Controls.Add(Me.GroupBox1)
        Me.Login.Controls.Add(Me.Label16)
        Me.Login.Location = New System.Drawing.Point(4, 31)
        Me.Login.Name = "Login"
        Me.Login.Size = New System.Drawing.Size(1096, 417)
        Me.Login.TabIndex = 5
        Me.Login.Text = "Main Menu"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Location = New System.Drawing.Point(328, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 168)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(224, 24)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(208, 64)
        Me.Button13.TabIndex = 17
        Me.Button13.Text = "List all My Jobs and Messages"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(224, 96)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(208, 64)
        Me.Button12.TabIndex = 16
        Me.Button12.Text = "List All Open Jobs and Messages"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(8, 96)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(208, 64)
        Me.Button11.TabIndex = 15
        Me.Button11.Text = "Create a New Job"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(8, 24)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(208, 64)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Create a Person to Person Message"
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Arial Black", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1096, 110)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "iMessage"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AllJobsQueue
        '
        Me.AllJobsQueue.Controls.Add(Me.AxvaAllJobQueue)
        Me.AllJobsQueue.Location = New System.Drawing.Point(4, 31)
        Me.AllJobsQueue.Name = "AllJobsQueue"
        Me.AllJobsQueue.Size = New System.Drawing.Size(1096, 417)
        Me.AllJobsQueue.TabIndex = 11
        Me.AllJobsQueue.Text = "All Jobs"
        '
        'AxvaAllJobQueue
        '
        Me.AxvaAllJobQueue.ContainingControl = Me
        Me.AxvaAllJobQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxvaAllJobQueue.Location = New System.Drawing.Point(0, 0)
        Me.AxvaAllJobQueue.Name = "AxvaAllJobQueue"
        Me.AxvaAllJobQueue.OcxState = CType(resources.GetObject("AxvaAllJobQueue.OcxState"), AxRalraNo.AxvaSpread.State)
        Me.AxvaAllJobQueue.Size = New System.Drawing.Size(1096, 417)
        Me.AxvaAllJobQueue.TabIndex = 1
        '
        'MyJobQueue
        '
        Me.MyJobQueue.Controls.Add(Me.axvaJobQueue)
        Me.MyJobQueue.Location = New System.Drawing.Point(4, 31)
        Me.MyJobQueue.Name = "MyJobQueue"
        Me.MyJobQueue.Size = New System.Drawing.Size(1096, 417)
        Me.MyJobQueue.TabIndex = 4
        Me.MyJobQueue.Text = "My Job Queue"
        '
        'axvaJobQueue
        '
        Me.axvaJobQueue.ContainingControl = Me
        Me.axvaJobQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.axvaJobQueue.Location = New System.Drawing.Point(0, 0)
        Me.axvaJobQueue.Name = "axvaJobQueue"
        Me.axvaJobQueue.OcxState = CType(resources.GetObject("axvaJobQueue.OcxState"), AxRalraNo.AxvaSpread.State)
        Me.axvaJobQueue.Size = New System.Drawing.Size(1096, 417)
        Me.axvaJobQueue.TabIndex = 0
        '
        'BinLift
        '
        Me.BinLift.Controls.Add(Me.Button2)
        Me.BinLift.Controls.Add(Me.ListBox1)
        Me.BinLift.Controls.Add(Me.Label2)
        Me.BinLift.Controls.Add(Me.TextBox1)
        Me.BinLift.Controls.Add(Me.Label1)
        Me.BinLift.Location = New System.Drawing.Point(4, 31)
        Me.BinLift.Name = "BinLift"
        Me.BinLift.Size = New System.Drawing.Size(1096, 417)
        Me.BinLift.TabIndex = 6
        Me.BinLift.Text = "Bin Lift"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(624, 120)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 28)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "START LIFT"
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 22
        Me.ListBox1.Items.AddRange(New Object() {"OK", "Empty", "Damaged", "Poor Access", "Delayed Access", "No Access", "Locked", "Re-Filled immediately by customer", "Fire Damaged"})
        Me.ListBox1.Location = New System.Drawing.Point(288, 120)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(298, 4)
        Me.ListBox1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(29, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 56)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Bun Number"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(184, 120)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(86, 28)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "TextBox1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(807, 93)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "BIN LIFT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'JobRequest
        '
        Me.JobRequest.Controls.Add(Me.Label11)
        Me.JobRequest.Controls.Add(Me.Label15)
        Me.JobRequest.Controls.Add(Me.Label10)
        Me.JobRequest.Controls.Add(Me.Label9)
        Me.JobRequest.Controls.Add(Me.TextBox6)
        Me.JobRequest.Controls.Add(Me.ComboBox1)
        Me.JobRequest.Controls.Add(Me.Button4)
        Me.JobRequest.Location = New System.Drawing.Point(4, 31)
        Me.JobRequest.Name = "JobRequest"
        Me.JobRequest.Size = New System.Drawing.Size(1096, 417)
        Me.JobRequest.TabIndex = 8
        Me.JobRequest.Text = "Job Request"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 320)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(632, 28)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "3. Press the SEND button"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial Black", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(48, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(806, 93)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Job Request"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(24, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(632, 28)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "2. Select the identity of the recipient from the list"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(573, 28)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "1. Enter the details of the Job to be sent (80 Characters Max.)"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(112, 192)
        Me.TextBox6.MaxLength = 80
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(648, 28)
        Me.TextBox6.TabIndex = 2
        Me.TextBox6.Text = ""
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"N0CALL", "N1CALL", "M110-1"})
        Me.ComboBox1.Location = New System.Drawing.Point(112, 272)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(202, 30)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "IMSG"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(112, 360)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(154, 28)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "Send"
        '
        'P2Ptab
        '
        Me.P2Ptab.Controls.Add(Me.Label18)
        Me.P2Ptab.Controls.Add(Me.Label19)
        Me.P2Ptab.Controls.Add(Me.Label20)
        Me.P2Ptab.Controls.Add(Me.Label17)
        Me.P2Ptab.Controls.Add(Me.TextBox10)
        Me.P2Ptab.Controls.Add(Me.ComboBox2)
        Me.P2Ptab.Controls.Add(Me.Button9)
        Me.P2Ptab.Location = New System.Drawing.Point(4, 31)
        Me.P2Ptab.Name = "P2Ptab"
        Me.P2Ptab.Size = New System.Drawing.Size(1096, 417)
        Me.P2Ptab.TabIndex = 10
        Me.P2Ptab.Text = "P2P"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(32, 336)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(632, 28)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "3. Press the SEND button"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(32, 248)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(632, 28)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "2. Select the identity of the recipient from the list"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(32, 160)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(573, 28)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "1. Enter the details of the Message to be sent (80 Characters Max.)"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial Black", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(67, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(807, 102)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "P2P Message"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(112, 200)
        Me.TextBox10.MaxLength = 80
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(653, 28)
        Me.TextBox10.TabIndex = 10
        Me.TextBox10.Text = ""
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"N0CALL", "N1CALL", "M110-1"})
        Me.ComboBox2.Location = New System.Drawing.Point(112, 288)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(202, 30)
        Me.ComboBox2.TabIndex = 9
        Me.ComboBox2.Text = "N0CALL"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(112, 376)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(153, 28)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "Send"
        '
        'FuelPurchase
        '
        Me.FuelPurchase.Controls.Add(Me.Button3)
        Me.FuelPurchase.Controls.Add(Me.Label8)
        Me.FuelPurchase.Controls.Add(Me.ListBox2)
        Me.FuelPurchase.Controls.Add(Me.TextBox5)
        Me.FuelPurchase.Controls.Add(Me.Label7)
        Me.FuelPurchase.Controls.Add(Me.TextBox4)
        Me.FuelPurchase.Controls.Add(Me.Label6)
        Me.FuelPurchase.Controls.Add(Me.TextBox3)
        Me.FuelPurchase.Controls.Add(Me.Label5)
        Me.FuelPurchase.Controls.Add(Me.TextBox2)
        Me.FuelPurchase.Controls.Add(Me.Label4)
        Me.FuelPurchase.Controls.Add(Me.Label3)
        Me.FuelPurchase.Location = New System.Drawing.Point(4, 31)
        Me.FuelPurchase.Name = "FuelPurchase"
        Me.FuelPurchase.Size = New System.Drawing.Size(1096, 417)
        Me.FuelPurchase.TabIndex = 7
        Me.FuelPurchase.Text = "Fuel Purchase"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(624, 157)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(221, 28)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Done"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(19, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 18)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Payment"
        '
        'ListBox2
        '
        Me.ListBox2.ItemHeight = 22
        Me.ListBox2.Items.AddRange(New Object() {"Fuel Card", "Credit Card", "Petty Cash", "Personal Payment"})
        Me.ListBox2.Location = New System.Drawing.Point(96, 157)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(154, 4)
        Me.ListBox2.TabIndex = 10
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(691, 120)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(135, 28)
        Me.TextBox5.TabIndex = 9
        Me.TextBox5.Text = "TextBox5"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(624, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 28)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Total"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(499, 120)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(106, 28)
        Me.TextBox4.TabIndex = 7
        Me.TextBox4.Text = "TextBox4"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(403, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 28)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Price/Liter"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(259, 120)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(125, 28)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Text = "TextBox3"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(173, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 28)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Odometer"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(77, 120)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(77, 28)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = "TextBox2"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(19, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Liters"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial Black", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(806, 93)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Fuel Purchase"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Phone
        '
        Me.Phone.Controls.Add(Me.Label14)
        Me.Phone.Controls.Add(Me.Button8)
        Me.Phone.Controls.Add(Me.Label13)
        Me.Phone.Controls.Add(Me.Button7)
        Me.Phone.Controls.Add(Me.TextBox9)
        Me.Phone.Controls.Add(Me.Label12)
        Me.Phone.Controls.Add(Me.TextBox8)
        Me.Phone.Location = New System.Drawing.Point(4, 31)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(1096, 417)
        Me.Phone.TabIndex = 9
        Me.Phone.Text = "Phone"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial Black", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(48, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(806, 93)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Phone Use"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(461, 166)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(105, 28)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "Recieve Call"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(624, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 19)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Call Timer"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(461, 129)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(105, 28)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "Make Call"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(730, 129)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(105, 28)
        Me.TextBox9.TabIndex = 2
        Me.TextBox9.Text = "0"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(58, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 19)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Phone Number"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(173, 129)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(278, 28)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Text = "TextBox8"
        '
        'OutgoingQueue
        '
        Me.OutgoingQueue.Controls.Add(Me.AxvaOutgoingMessageQueue)
        Me.OutgoingQueue.Location = New System.Drawing.Point(4, 31)
        Me.OutgoingQueue.Name = "OutgoingQueue"
        Me.OutgoingQueue.Size = New System.Drawing.Size(1096, 417)
        Me.OutgoingQueue.TabIndex = 2
        Me.OutgoingQueue.Text = "Outgoing Message Queue"
        '
        'AxvaOutgoingMessageQueue
        '
        Me.AxvaOutgoingMessageQueue.ContainingControl = Me
        Me.AxvaOutgoingMessageQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxvaOutgoingMessageQueue.Location = New System.Drawing.Point(0, 0)
        Me.AxvaOutgoingMessageQueue.Name = "AxvaOutgoingMessageQueue"
        Me.AxvaOutgoingMessageQueue.OcxState = CType(resources.GetObject("AxvaOutgoingMessageQueue.OcxState"), AxRalraNo.AxvaSpread.State)
        Me.AxvaOutgoingMessageQueue.Size = New System.Drawing.Size(1096, 417)
        Me.AxvaOutgoingMessageQueue.TabIndex = 0
        '
        'InQueue
        '
        Me.InQueue.Controls.Add(Me.IncomingQueue)
        Me.InQueue.Location = New System.Drawing.Point(4, 31)
        Me.InQueue.Name = "InQueue"
        Me.InQueue.Size = New System.Drawing.Size(1096, 417)
        Me.InQueue.TabIndex = 3
        Me.InQueue.Text = "Users"
        '
        'IncomingQueue
        '
        Me.IncomingQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IncomingQueue.ItemHeight = 22
        Me.IncomingQueue.Location = New System.Drawing.Point(0, 0)
        Me.IncomingQueue.Name = "IncomingQueue"
        Me.IncomingQueue.Size = New System.Drawing.Size(1096, 417)
        Me.IncomingQueue.TabIndex = 0
        '
        'AllUsersPage
        '
        Me.AllUsersPage.Controls.Add(Me.AllUsers)
        Me.AllUsersPage.Location = New System.Drawing.Point(4, 31)
        Me.AllUsersPage.Name = "AllUsersPage"
        Me.AllUsersPage.Size = New System.Drawing.Size(1096, 417)
        Me.AllUsersPage.TabIndex = 13
        Me.AllUsersPage.Text = "All Users"
        '
        'AllUsers
        '
        Me.AllUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AllUsers.ItemHeight = 22
        Me.AllUsers.Location = New System.Drawing.Point(0, 0)
        Me.AllUsers.Name = "AllUsers"
        Me.AllUsers.Size = New System.Drawing.Size(1096, 400)
        Me.AllUsers.TabIndex = 0
        '
        'HistoricalData
        '
        Me.HistoricalData.Location = New System.Drawing.Point(4, 31)
        Me.HistoricalData.Name = "HistoricalData"
        Me.HistoricalData.Size = New System.Drawing.Size(1096, 417)
        Me.HistoricalData.TabIndex = 1
        Me.HistoricalData.Text = "Historical Data"
        '
        'tabVehicles
        '
        Me.tabVehicles.Controls.Add(Me.ListVehicles)
        Me.tabVehicles.Location = New System.Drawing.Point(4, 31)
        Me.tabVehicles.Name = "tabVehicles"
        Me.tabVehicles.Size = New System.Drawing.Size(1096, 417)
        Me.tabVehicles.TabIndex = 12
        Me.tabVehicles.Text = "Vehicles"
        '
        'ListVehicles
        '
        Me.ListVehicles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListVehicles.ItemHeight = 22
        Me.ListVehicles.Location = New System.Drawing.Point(0, 0)
        Me.ListVehicles.Name = "ListVehicles"
        Me.ListVehicles.Size = New System.Drawing.Size(1096, 400)
        Me.ListVehicles.TabIndex = 0
        '
        'LiveData
        '
        Me.LiveData.Controls.Add(Me.AxvaLiveMessages)
        Me.LiveData.Location = New System.Drawing.Point(4, 31)
        Me.LiveData.Name = "LiveData"
        Me.LiveData.Size = New System.Drawing.Size(1096, 417)
        Me.LiveData.TabIndex = 0
        Me.LiveData.Text = "Live Data"
        '
        'AxvaLiveMessages
        '
        Me.AxvaLiveMessages.ContainingControl = Me
        Me.AxvaLiveMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxvaLiveMessages.Location = New System.Drawing.Point(0, 0)
        Me.AxvaLiveMessages.Name = "AxvaLiveMessages"
        Me.AxvaLiveMessages.OcxState = CType(resources.GetObject("AxvaLiveMessages.OcxState"), AxRalraNo.AxvaSpread.State)
        Me.AxvaLiveMessages.Size = New System.Drawing.Size(1096, 417)
        Me.AxvaLiveMessages.TabIndex = 0
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(1008, 440)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(115, 37)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "Message"
        Me.Button6.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "&Login"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.DebugMode})
        Me.MenuItem2.Text = "&Setup"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Set &Callsign"
        '
        'DebugMode
        '
        Me.DebugMode.Index = 1
        Me.DebugMode.Text = "Debug Mode"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(144, 480)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(105, 37)
        Me.Button10.TabIndex = 18
        Me.Button10.Text = "Clear Live"
        '
        'InputText
        '
        Me.InputText.Location = New System.Drawing.Point(256, 488)
        Me.InputText.Name = "InputText"
        Me.InputText.Size = New System.Drawing.Size(840, 22)
        Me.InputText.TabIndex = 19
        Me.InputText.Text = ""
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(1104, 527)
        Me.Controls.Add(Me.InputText)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "iMessage by Contoso Labs"
        Me.TabControl1.ResumeLayout(False)
        Me.Login.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.AllJobsQueue.ResumeLayout(False)
        CType(Me.AxvaAllJobQueue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MyJobQueue.ResumeLayout(False)
        CType(Me.axvaJobQueue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BinLift.ResumeLayout(False)
        Me.JobRequest.ResumeLayout(False)
        Me.P2Ptab.ResumeLayout(False)
        Me.FuelPurchase.ResumeLayout(False)
        Me.Phone.ResumeLayout(False)
        Me.OutgoingQueue.ResumeLayout(False)
        CType(Me.AxvaOutgoingMessageQueue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InQueue.ResumeLayout(False)
        Me.AllUsersPage.ResumeLayout(False)
        Me.tabVehicles.ResumeLayout(False)
        Me.LiveData.ResumeLayout(False)
        CType(Me.AxvaLiveMessages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
