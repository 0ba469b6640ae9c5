Imports NorthernApex.UIComponents
Imports NorthernApex.Utilities
Partial Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRFIDVerification))
        Me.msRFIDVerification = New System.Windows.Forms.MenuStrip()
        Me.tssRFIDVerification = New System.Windows.Forms.ToolStripStatusLabel()
        Me.spRFIDVerification = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsbLeft = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsbRight = New System.Windows.Forms.ToolStripStatusLabel()
        Me.spbCaptureProgress = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssClearPrompt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tkbModeSelect = New System.Windows.Forms.TabPage()
        Me.SplitContainerVerify = New System.Windows.Forms.SplitContainer()
        Me.gbxProcess = New NorthernApex.UIComponents.NotifyGroupBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnSendItemToMe = New System.Windows.Forms.Button()
        Me.btnFire = New System.Windows.Forms.Button()
        Me.btnRejectBadRead = New System.Windows.Forms.Button()
        Me.tltbErrorMessage = New System.Windows.Forms.TextBox()
        Me.txtTribalID = New System.Windows.Forms.TextBox()
        Me.txtQualityStage = New System.Windows.Forms.TextBox()
        Me.txtFreightScan = New System.Windows.Forms.TextBox()
        Me.txtBrandID = New System.Windows.Forms.TextBox()
        Me.txtHeatID = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.btnUpdateVerified = New System.Windows.Forms.Button()
        Me.btnVerifySearch = New System.Windows.Forms.Button()
        Me.label18 = New System.Windows.Forms.Label()
        Me.txtVerifyFromRead = New System.Windows.Forms.TextBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.gbxRFIDAutomated = New NorthernApex.UIComponents.NotifyGroupBox()
        Me.ProcessStep1 = New NorthernApex.NotificationListBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.gbxRFIDHistory = New NorthernApex.UIComponents.NotifyGroupBox()
        Me.txtHistory = New System.Windows.Forms.TextBox()
        Me.gbxInventory = New NorthernApex.UIComponents.NotifyGroupBox()
        Me.lblVerifiedCount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtVerificationLog = New System.Windows.Forms.TextBox()
        Me.gbxLastRead = New NorthernApex.UIComponents.NotifyGroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblUserNameCaption = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblEPC = New System.Windows.Forms.Label()
        Me.msContext = New System.Windows.Forms.MenuStrip()
        Me.clearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rebootToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSyncComputers = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnLightRF = New System.Windows.Forms.Button()
        Me.SyncTimer = New System.Windows.Forms.Timer(Me._components)
        Me.FirePacketCountTimer = New System.Windows.Forms.Timer(Me._components)
        Me.tmrModeSelect = New System.Windows.Forms.Timer(Me._components)
        Me.AssemblyDiagram1 = New System.Windows.Forms.TabPage()
        Me.AssemblyDiagram2 = New System.Windows.Forms.TabPage()
        Me.msRFIDVerification.SuspendLayout()
        Me.tkbModeSelect.SuspendLayout()
        Me.SplitContainerVerify.Panel1.SuspendLayout()
        Me.SplitContainerVerify.Panel2.SuspendLayout()
        Me.SplitContainerVerify.SuspendLayout()
        Me.gbxProcess.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.gbxRFIDAutomated.SuspendLayout()
        Me.gbxRFIDHistory.SuspendLayout()
        Me.gbxInventory.SuspendLayout()
        Me.gbxLastRead.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.msContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'msRFIDVerification
        '
        Me.msRFIDVerification.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.msRFIDVerification.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.msRFIDVerification.Location = New System.Drawing.Point(0, 0)
        Me.msRFIDVerification.Name = "msRFIDVerification"
        Me.msRFIDVerification.Size = New System.Drawing.Size(102, 38)
        Me.msRFIDVerification.TabIndex = 0
        Me.msRFIDVerification.Text = "menuStrip1"
        '
        'tssRFIDVerification
        '
        Me.tssRFIDVerification.BackColor = System.Drawing.SystemColors.Control
        Me.tssRFIDVerification.Font = New System.Drawing.Font("Rockwell", 11.0!)
        Me.tssRFIDVerification.Name = "tssRFIDVerification"
        Me.tssRFIDVerification.Size = New System.Drawing.Size(228, 31)
        Me.tssRFIDVerification.Text = "RFID Verification"
        '
        'spRFIDVerification
        '
        Me.spRFIDVerification.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.spRFIDVerification.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.spRFIDVerification.Margin = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.spRFIDVerification.Name = "spRFIDVerification"
        Me.spRFIDVerification.Size = New System.Drawing.Size(300, 31)
        Me.spRFIDVerification.BorderStyle = CType((((System.Windows.Forms.Border3DStyle.Etched Or System.Windows.Forms.Border3DStyle.RaisedInner) _
            Or System.Windows.Forms.Border3DStyle.SunkenOuter) _
            Or System.Windows.Forms.Border3DStyle.Bump), System.Windows.Forms.Border3DStyle)
        '
        'tsbLeft
        '
        Me.tsbLeft.Name = "tsbLeft"
        Me.tsbLeft.Size = New System.Drawing.Size(71, 31)
        Me.tsbLeft.Text = "<< Left"
        '
        'tsbRight
        '
        Me.tsbRight.Name = "tsbRight"
        Me.tsbRight.Size = New System.Drawing.Size(81, 31)
        Me.tsbRight.Text = "Right >>"
        '
        'spbCaptureProgress
        '
        Me.spbCaptureProgress.Name = "spbCaptureProgress"
        Me.spbCaptureProgress.Size = New System.Drawing.Size(200, 30)
        '
        'tssClearPrompt
        '
        Me.tssClearPrompt.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tssClearPrompt.Name = "tssClearPrompt"
        Me.tssClearPrompt.Size = New System.Drawing.Size(104, 31)
        Me.tssClearPrompt.Text = "Clear One"
        '
        'tkbModeSelect
        '
        Me.tkbModeSelect.Controls.Add(Me.SplitContainerVerify)
        Me.tkbModeSelect.Location = New System.Drawing.Point(4, 34)
        Me.tkbModeSelect.Name = "tkbModeSelect"
        Me.tkbModeSelect.Padding = New System.Windows.Forms.Padding(3)
        Me.tkbModeSelect.Size = New System.Drawing.Size(1009, 442)
        Me.tkbModeSelect.TabIndex = 0
        Me.tkbModeSelect.Text = "RFID Verification"
        Me.tkbModeSelect.UseVisualStyleBackColor = True
        '
        'SplitContainerVerify
        '
        Me.SplitContainerVerify.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerVerify.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainerVerify.Name = "SplitContainerVerify"
        '
        'SplitContainerVerify.Panel1
        '
        Me.SplitContainerVerify.Panel1.Controls.Add(Me.gbxProcess)
        '
        'SplitContainerVerify.Panel2
        '
        Me.SplitContainerVerify.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainerVerify.Size = New System.Drawing.Size(1003, 436)
        Me.SplitContainerVerify.SplitterDistance = 453
        Me.SplitContainerVerify.TabIndex = 0
        '
        'gbxProcess
        '
        Me.gbxProcess.Controls.Add(Me.SplitContainer1)
        Me.gbxProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxProcess.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxProcess.Location = New System.Drawing.Point(0, 0)
        Me.gbxProcess.Name = "gbxProcess"
        Me.gbxProcess.Size = New System.Drawing.Size(451, 434)
        Me.gbxProcess.TabIndex = 6
        Me.gbxProcess.TabStop = False
        Me.gbxProcess.Text = "Process"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 23)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSendItemToMe)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnFire)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnRejectBadRead)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tltbErrorMessage)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtTribalID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtQualityStage)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtFreightScan)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtBrandID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtHeatID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnUpdateVerified)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnVerifySearch)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label18)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtVerifyFromRead)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(445, 408)
        Me.SplitContainer1.SplitterDistance = 336
        Me.SplitContainer1.TabIndex = 1
        '
        'btnSendItemToMe
        '
        Me.btnSendItemToMe.Location = New System.Drawing.Point(112, 300)
        Me.btnSendItemToMe.Name = "btnSendItemToMe"
        Me.btnSendItemToMe.Size = New System.Drawing.Size(104, 23)
        Me.btnSendItemToMe.TabIndex = 25
        Me.btnSendItemToMe.Text = "Send Item to Me"
        '
        'btnFire
        '
        Me.btnFire.Location = New System.Drawing.Point(99, 276)
        Me.btnFire.Name = "btnFire"
        Me.btnFire.Size = New System.Drawing.Size(106, 25)
        Me.btnFire.TabIndex = 24
        Me.btnFire.Text = "Test Fire"
        Me.btnFire.UseVisualStyleBackColor = True
        '
        'btnRejectBadRead
        '
        Me.btnRejectBadRead.Location = New System.Drawing.Point(112, 234)
        Me.btnRejectBadRead.Name = "btnRejectBadRead"
        Me.btnRejectBadRead.Size = New System.Drawing.Size(104, 23)
        Me.btnRejectBadRead.TabIndex = 23
        Me.btnRejectBadRead.Text = "Reject Bad Read"
        '
        'tltbErrorMessage
        '
        Me.tltbErrorMessage.Location = New System.Drawing.Point(91, 168)
        Me.tltbErrorMessage.Name = "tltbErrorMessage"
        Me.tltbErrorMessage.Size = New System.Drawing.Size(302, 20)
        Me.tltbErrorMessage.TabIndex = 22
        '
        'txtTribalID
        '
        Me.txtTribalID.Location = New System.Drawing.Point(91, 146)
        Me.txtTribalID.Name = "txtTribalID"
        Me.txtTribalID.Size = New System.Drawing.Size(101, 20)
        Me.txtTribalID.TabIndex = 18
        Me.txtTribalID.TabStop = False
        '
        'txtQualityStage
        '
        Me.txtQualityStage.Location = New System.Drawing.Point(91, 124)
        Me.txtQualityStage.Name = "txtQualityStage"
        Me.txtQualityStage.Size = New System.Drawing.Size(101, 20)
        Me.txtQualityStage.TabIndex = 17
        Me.txtQualityStage.TabStop = False
        '
        'txtFreightScan
        '
        Me.txtFreightScan.Location = New System.Drawing.Point(91, 102)
        Me.txtFreightScan.Name = "txtFreightScan"
        Me.txtFreightScan.Size = New System.Drawing.Size(101, 20)
        Me.txtFreightScan.TabIndex = 16
        Me.txtFreightScan.TabStop = False
        '
        'txtBrandID
        '
        Me.txtBrandID.Location = New System.Drawing.Point(91, 80)
        Me.txtBrandID.Name = "txtBrandID"
        Me.txtBrandID.Size = New System.Drawing.Size(101, 20)
        Me.txtBrandID.TabIndex = 15
        Me.txtBrandID.TabStop = False
        '
        'txtHeatID
        '
        Me.txtHeatID.Location = New System.Drawing.Point(91, 58)
        Me.txtHeatID.Name = "txtHeatID"
        Me.txtHeatID.Size = New System.Drawing.Size(101, 20)
        Me.txtHeatID.TabIndex = 14
        Me.txtHeatID.TabStop = False
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(14, 171)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(71, 13)
        Me.label4.TabIndex = 19
        Me.label4.Text = "Error Message"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(36, 149)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(48, 13)
        Me.label8.TabIndex = 21
        Me.label8.Text = "Tribal ID"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(3, 127)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(82, 13)
        Me.label9.TabIndex = 22
        Me.label9.Text = "Quality Stage ID"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(35, 105)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(50, 13)
        Me.label5.TabIndex = 20
        Me.label5.Text = "Scan ID"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(39, 83)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(46, 13)
        Me.label6.TabIndex = 19
        Me.label6.Text = "Brand ID"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(42, 61)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(43, 13)
        Me.label7.TabIndex = 18
        Me.label7.Text = "Heat ID"
        '
        'btnUpdateVerified
        '
        Me.btnUpdateVerified.Enabled = False
        Me.btnUpdateVerified.Location = New System.Drawing.Point(302, 30)
        Me.btnUpdateVerified.Name = "btnUpdateVerified"
        Me.btnUpdateVerified.Size = New System.Drawing.Size(96, 19)
        Me.btnUpdateVerified.TabIndex = 7
        Me.btnUpdateVerified.Text = "Update Search"
        Me.btnUpdateVerified.UseVisualStyleBackColor = True
        '
        'btnVerifySearch
        '
        Me.btnVerifySearch.Enabled = False
        Me.btnVerifySearch.Location = New System.Drawing.Point(200, 30)
        Me.btnVerifySearch.Name = "btnVerifySearch"
        Me.btnVerifySearch.Size = New System.Drawing.Size(96, 19)
        Me.btnVerifySearch.TabIndex = 4
        Me.btnVerifySearch.Text = "Verify Search"
        Me.btnVerifySearch.UseVisualStyleBackColor = True
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Location = New System.Drawing.Point(4, 10)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(89, 13)
        Me.label18.TabIndex = 3
        Me.label18.Text = "Verify from Input "
        '
        'txtVerifyFromRead
        '
        Me.txtVerifyFromRead.Location = New System.Drawing.Point(99, 9)
        Me.txtVerifyFromRead.Name = "txtVerifyFromRead"
        Me.txtVerifyFromRead.Size = New System.Drawing.Size(299, 20)
        Me.txtVerifyFromRead.TabIndex = 1
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.gbxRFIDAutomated)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.gbxRFIDHistory)
        Me.SplitContainer2.Size = New System.Drawing.Size(546, 436)
        Me.SplitContainer2.SplitterDistance = 282
        Me.SplitContainer2.TabIndex = 11
        '
        'gbxRFIDAutomated
        '
        Me.gbxRFIDAutomated.Controls.Add(Me.ProcessStep1)
        Me.gbxRFIDAutomated.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxRFIDAutomated.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxRFIDAutomated.Location = New System.Drawing.Point(0, 0)
        Me.gbxRFIDAutomated.Name = "gbxRFIDAutomated"
        Me.gbxRFIDAutomated.Size = New System.Drawing.Size(280, 434)
        Me.gbxRFIDAutomated.TabIndex = 8
        Me.gbxRFIDAutomated.TabStop = False
        Me.gbxRFIDAutomated.Text = "Current Automated Tagged Item"
        '
        'ProcessStep1
        '
        Me.ProcessStep1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProcessStep1.Location = New System.Drawing.Point(3, 56)
        Me.ProcessStep1.Name = "ProcessStep1"
        Me.ProcessStep1.PropertyList = Nothing
        Me.ProcessStep1.Size = New System.Drawing.Size(274, 375)
        Me.ProcessStep1.TabIndex = 1
        Me.ProcessStep1.View = System.Windows.Forms.View.Details
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 0
        '
        'gbxRFIDHistory
        '
        Me.gbxRFIDHistory.Controls.Add(Me.txtHistory)
        Me.gbxRFIDHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxRFIDHistory.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxRFIDHistory.Location = New System.Drawing.Point(0, 0)
        Me.gbxRFIDHistory.Name = "gbxRFIDHistory"
        Me.gbxRFIDHistory.Size = New System.Drawing.Size(258, 434)
        Me.gbxRFIDHistory.TabIndex = 7
        Me.gbxRFIDHistory.TabStop = False
        Me.gbxRFIDHistory.Text = "History"
        '
        'txtHistory
        '
        Me.txtHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHistory.Location = New System.Drawing.Point(3, 56)
        Me.txtHistory.Multiline = True
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.ReadOnly = True
        Me.txtHistory.Size = New System.Drawing.Size(252, 375)
        Me.txtHistory.TabIndex = 0
        '
        'gbxInventory
        '
        Me.gbxInventory.Controls.Add(Me.lblVerifiedCount)
        Me.gbxInventory.Controls.Add(Me.Label1)
        Me.gbxInventory.Controls.Add(Me.txtVerificationLog)
        Me.gbxInventory.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxInventory.Location = New System.Drawing.Point(16, 421)
        Me.gbxInventory.Name = "gbxInventory"
        Me.gbxInventory.Size = New System.Drawing.Size(242, 502)
        Me.gbxInventory.TabIndex = 2
        Me.gbxInventory.TabStop = False
        Me.gbxInventory.Text = "Inventory"
        '
        'lblVerifiedCount
        '
        Me.lblVerifiedCount.Location = New System.Drawing.Point(180, -1)
        Me.lblVerifiedCount.Name = "lblVerifiedCount"
        Me.lblVerifiedCount.Size = New System.Drawing.Size(46, 13)
        Me.lblVerifiedCount.TabIndex = 19
        Me.lblVerifiedCount.Text = "0"
        Me.lblVerifiedCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(143, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Count:"
        '
        'txtVerificationLog
        '
        Me.txtVerificationLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerificationLog.Location = New System.Drawing.Point(0, 14)
        Me.txtVerificationLog.Multiline = True
        Me.txtVerificationLog.Name = "txtVerificationLog"
        Me.txtVerificationLog.ReadOnly = True
        Me.txtVerificationLog.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtVerificationLog.Size = New System.Drawing.Size(242, 488)
        Me.txtVerificationLog.TabIndex = 0
        '
        'gbxLastRead
        '
        Me.gbxLastRead.Controls.Add(Me.Label17)
        Me.gbxLastRead.Controls.Add(Me.Label14)
        Me.gbxLastRead.Controls.Add(Me.Label12)
        Me.gbxLastRead.Controls.Add(Me.Label10)
        Me.gbxLastRead.Controls.Add(Me.Label2)
        Me.gbxLastRead.Controls.Add(Me.Label16)
        Me.gbxLastRead.Controls.Add(Me.Label15)
        Me.gbxLastRead.Controls.Add(Me.Label13)
        Me.gbxLastRead.Controls.Add(Me.Label11)
        Me.gbxLastRead.Controls.Add(Me.lblUserNameCaption)
        Me.gbxLastRead.Controls.Add(Me.Panel3)
        Me.gbxLastRead.Controls.Add(Me.lblEPC)
        Me.gbxLastRead.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxLastRead.Location = New System.Drawing.Point(16, 43)
        Me.gbxLastRead.Name = "gbxLastRead"
        Me.gbxLastRead.Size = New System.Drawing.Size(516, 68)
        Me.gbxLastRead.TabIndex = 1
        Me.gbxLastRead.TabStop = False
        Me.gbxLastRead.Text = "Last Read"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(285, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 13)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "->"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(446, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Verification:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(390, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Mode"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(364, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "RP"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(337, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "XP"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(214, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(69, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Fired On"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(123, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Read On"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "LabelSeen"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(332, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Verified On"
        '
        'lblUserNameCaption
        '
        Me.lblUserNameCaption.AutoSize = True
        Me.lblUserNameCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserNameCaption.Location = New System.Drawing.Point(243, 17)
        Me.lblUserNameCaption.Name = "lblUserNameCaption"
        Me.lblUserNameCaption.Size = New System.Drawing.Size(66, 13)
        Me.lblUserNameCaption.TabIndex = 11
        Me.lblUserNameCaption.Text = "User Name"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(307, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(22, 15)
        Me.Panel3.TabIndex = 7
        '
        'lblEPC
        '
        Me.lblEPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEPC.Location = New System.Drawing.Point(5, 17)
        Me.lblEPC.Name = "lblEPC"
        Me.lblEPC.Size = New System.Drawing.Size(236, 13)
        Me.lblEPC.TabIndex = 10
        Me.lblEPC.Text = "EPC"
        '
        'msContext
        '
        Me.msContext.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.msContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.clearToolStripMenuItem, Me.rebootToolStripMenuItem})
        Me.msContext.Name = "msContext"
        Me.msContext.Size = New System.Drawing.Size(58, 24)
        Me.msContext.Text = "Context"
        '
        'clearToolStripMenuItem
        '
        Me.clearToolStripMenuItem.Name = "clearToolStripMenuItem"
        Me.clearToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        '
        'rebootToolStripMenuItem
        '
        Me.rebootToolStripMenuItem.Name = "rebootToolStripMenuItem"
        Me.rebootToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        '
        'btnSyncComputers
        '
        Me.btnSyncComputers.Location = New System.Drawing.Point(537, 219)
        Me.btnSyncComputers.Name = "btnSyncComputers"
        Me.btnSyncComputers.Size = New System.Drawing.Size(72, 22)
        Me.btnSyncComputers.TabIndex = 48
        Me.btnSyncComputers.Text = "Sync"
        Me.btnSyncComputers.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(289, 440)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(234, 20)
        Me.TextBox1.TabIndex = 48
        Me.TextBox1.TabStop = False
        '
        'btnLightRF
        '
        Me.btnLightRF.Location = New System.Drawing.Point(537, 291)
        Me.btnLightRF.Name = "btnLightRF"
        Me.btnLightRF.Size = New System.Drawing.Size(72, 23)
        Me.btnLightRF.TabIndex = 49
        Me.btnLightRF.UseVisualStyleBackColor = True
        Me.btnLightRF.Visible = False
        '
        'SyncTimer
        '
        '
        'FirePacketCountTimer
        '
        '
        'tmrModeSelect
        '
        Me.tmrModeSelect.Interval = 1000
        '
        'AssemblyDiagram1
        '
        Me.AssemblyDiagram1.Location = New System.Drawing.Point(4, 34)
        Me.AssemblyDiagram1.Name = "AssemblyDiagram1"
        Me.AssemblyDiagram1.Padding = New System.Windows.Forms.Padding(3)
        Me.AssemblyDiagram1.Size = New System.Drawing.Size(1009, 442)
        Me.AssemblyDiagram1.TabIndex = 1
        Me.AssemblyDiagram1.Text = "Diagram 1"
        Me.AssemblyDiagram1.UseVisualStyleBackColor = True
        '
        'AssemblyDiagram2
        '
        Me.AssemblyDiagram2.Location = New System.Drawing.Point(4, 34)
        Me.AssemblyDiagram2.Name = "AssemblyDiagram2"
        Me.AssemblyDiagram2.Padding = New System.Windows.Forms.Padding(3)
        Me.AssemblyDiagram2.Size = New System.Drawing.Size(1009, 442)
        Me.AssemblyDiagram2.TabIndex = 2
        Me.AssemblyDiagram2.Text = "Diagram 2"
        Me.AssemblyDiagram2.UseVisualStyleBackColor = True
        '
        'frmRFIDVerification
        '
        Me.ClientSize = New System.Drawing.Size(10, 10)
        Me.Controls.Add(Me.btnSyncComputers)
        Me.Controls.Add(Me.btnLightRF)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.gbxLastRead)
        Me.Controls.Add(Me.gbxInventory)
        Me.Controls.Add(Me.msRFIDVerification)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.msRFIDVerification
        Me.Name = "frmRFIDVerification"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.msRFIDVerification.ResumeLayout(False)
        Me.msRFIDVerification.PerformLayout()
        Me.tkbModeSelect.ResumeLayout(False)
        Me.SplitContainerVerify.Panel1.ResumeLayout(False)
        Me.SplitContainerVerify.Panel2.ResumeLayout(False)
        Me.SplitContainerVerify.ResumeLayout(False)
        Me.gbxProcess.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.gbxRFIDAutomated.ResumeLayout(False)
        Me.gbxRFIDHistory.ResumeLayout(False)
        Me.gbxRFIDHistory.PerformLayout()
        Me.gbxInventory.ResumeLayout(False)
        Me.gbxInventory.PerformLayout()
        Me.gbxLastRead.ResumeLayout(False)
        Me.gbxLastRead.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.msContext.ResumeLayout(False)
        Me.msContext.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents msRFIDVerification As MenuStrip
    Friend WithEvents tssRFIDVerification As ToolStripStatusLabel
    Friend WithEvents spRFIDVerification As ToolStripStatusLabel
    Friend WithEvents tsbLeft As ToolStripStatusLabel
    Friend WithEvents tsbRight As ToolStripStatusLabel
    Friend WithEvents spbCaptureProgress As ToolStripProgressBar
    Friend WithEvents tssClearPrompt As ToolStripStatusLabel
    Friend WithEvents tkbModeSelect As TabPage
    Friend WithEvents gbxInventory As NotifyGroupBox
    Friend WithEvents txtVerificationLog As TextBox
    Friend WithEvents gbxLastRead As NotifyGroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents lblEPC As Label
    Friend WithEvents SplitContainerVerify As SplitContainer
    Friend WithEvents gbxProcess As NotifyGroupBox
    Friend WithEvents btnUpdateVerified As Button
    Friend WithEvents btnVerifySearch As Button
    Friend WithEvents label18 As Label
    Friend WithEvents txtVerifyFromRead As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblUserNameCaption As Label
    Friend WithEvents msContext As MenuStrip
    Friend WithEvents clearToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents rebootToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents btnSyncComputers As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents gbxRFIDHistory As NotifyGroupBox
    Friend WithEvents txtHistory As TextBox
    Friend WithEvents SyncTimer As Timer
    Friend WithEvents FirePacketCountTimer As Timer
    Friend WithEvents btnLightRF As Button
    Friend WithEvents tmrModeSelect As Timer
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents btnFire As Button
    Friend WithEvents btnRejectBadRead As Button
    Friend WithEvents tltbErrorMessage As TextBox
    Friend WithEvents txtTribalID As TextBox
    Friend WithEvents txtQualityStage As TextBox
    Friend WithEvents txtFreightScan As TextBox
    Friend WithEvents txtBrandID As TextBox
    Friend WithEvents txtHeatID As TextBox
    Friend WithEvents label4 As Label
    Friend WithEvents label8 As Label
    Friend WithEvents label9 As Label
    Friend WithEvents label5 As Label
    Friend WithEvents label6 As Label
    Friend WithEvents label7 As Label
    Friend WithEvents lblVerifiedCount As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents gbxRFIDAutomated As NotifyGroupBox
    Friend WithEvents ProcessStep1 As NorthernApex.NotificationListBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents btnSendItemToMe As Button
    Friend WithEvents AssemblyDiagram1 As TabPage
    Friend WithEvents AssemblyDiagram2 As TabPage
End Class
