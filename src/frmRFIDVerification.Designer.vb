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
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsslVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslHostControl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslRG900Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslBCScanner = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsOperator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuSignInOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnutxtEmployee = New System.Windows.Forms.ToolStripTextBox()
        Me.mnuSignOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOpenRuns = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.DsCWSSnapshot1 = New RFIDVerification.dsCWSSnapshot()
        Me.CabineTrackLogo = New System.Windows.Forms.PictureBox()
        Me.CabineImageHeadingTextBox = New NorthernApex.UIComponents.ImageHeadingTextBox()
        Me.btnMenu = New System.Windows.Forms.Button()
        Me.lblConnectionStatus = New System.Windows.Forms.Label()
        Me.lblReaderState = New System.Windows.Forms.Label()
        Me.lblReadIndicator = New System.Windows.Forms.Label()
        Me.lblApresTagRead = New System.Windows.Forms.Label()
        Me.lblVerificationStatus = New System.Windows.Forms.Label()
        Me.lblSerialNbr = New System.Windows.Forms.Label()
        Me.lblWorkOrder = New System.Windows.Forms.Label()
        Me.lblPartNbr = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblIncorrectDoor = New System.Windows.Forms.Label()
        Me.lblTagPreviouslyRead = New System.Windows.Forms.Label()
        Me.lblMultipleTags = New System.Windows.Forms.Label()
        Me.lblTagError = New System.Windows.Forms.Label()
        Me.lblBlankTag = New System.Windows.Forms.Label()
        Me.lvMultiTags = New System.Windows.Forms.ListView()
        Me.chWMNumber = New System.Windows.Forms.ColumnHeader()
        Me.chBlank = New System.Windows.Forms.ColumnHeader()
        Me.chAWC96 = New System.Windows.Forms.ColumnHeader()
        Me.lstAndons = New System.Windows.Forms.ListView()
        Me.pnlAndon = New System.Windows.Forms.Panel()
        Me.lstAndonErrors = New System.Windows.Forms.ListBox()
        Me.lblAndonMaterialHold = New System.Windows.Forms.Label()
        Me.lblAndonProductionDelayed = New System.Windows.Forms.Label()
        Me.lblAndonNoShipDocs = New System.Windows.Forms.Label()
        Me.lblAndonProcessComplete = New System.Windows.Forms.Label()
        Me.lblAndonQualityHold = New System.Windows.Forms.Label()
        Me.ucTagInitialization = New RFIDVerification.TagInitializationControl()
        Me.btnRunMode = New System.Windows.Forms.Button()
        Me.btnToggleRunStatus = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnReadTagsStartStop = New System.Windows.Forms.Button()
        Me.btnReadBadge = New System.Windows.Forms.Button()
        Me.btnVerify = New System.Windows.Forms.Button()
        Me.btnScanCount = New System.Windows.Forms.Button()
        Me.btnReaderEnable = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnLogout = New System.Windows.Forms.Button()
        Me.cmdAdministration = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblMessages = New System.Windows.Forms.Label()
        Me.lblErrorMessage = New System.Windows.Forms.Label()
        Me.heartbeatTimer = New System.Windows.Forms.Timer(Me._components)
        Me.tmrResetList = New System.Windows.Forms.Timer(Me._components)
        Me.tmrResultDisplay = New System.Windows.Forms.Timer(Me._components)
        Me.tmrConnectionStatusLogger = New System.Windows.Forms.Timer(Me._components)
        Me.tmrReadTimeout = New System.Windows.Forms.Timer(Me._components)
        Me.tmrAutoReset = New System.Windows.Forms.Timer(Me._components)
        Me.tmrReadBadge = New System.Windows.Forms.Timer(Me._components)
        Me.tmrResetAndon = New System.Windows.Forms.Timer(Me._components)
        Me.tmrInactive = New System.Windows.Forms.Timer(Me._components)
        Me.tmrInventoryColorUpdate = New System.Windows.Forms.Timer(Me._components)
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
        Me.StatusStrip1.SuspendLayout()
        Me.cmsMenu.SuspendLayout()
        Me.pnlAndon.SuspendLayout()
        CType(Me.CabineTrackLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCWSSnapshot1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.spRFIDVerification.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslVersion, Me.tsslHostControl, Me.tsslRG900Status, Me.tsslBCScanner, Me.tsOperator})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 938)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1024, 22)
        Me.StatusStrip1.TabIndex = 101
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslVersion
        '
        Me.tsslVersion.Name = "tsslVersion"
        Me.tsslVersion.Size = New System.Drawing.Size(60, 17)
        Me.tsslVersion.Text = "Version"
        '
        'tsslHostControl
        '
        Me.tsslHostControl.Name = "tsslHostControl"
        Me.tsslHostControl.Size = New System.Drawing.Size(120, 17)
        Me.tsslHostControl.Tag = "Core: {0}"
        Me.tsslHostControl.Text = "Core: none"
        '
        'tsslRG900Status
        '
        Me.tsslRG900Status.Name = "tsslRG900Status"
        Me.tsslRG900Status.Size = New System.Drawing.Size(160, 17)
        Me.tsslRG900Status.Text = "Reader: Not Connected"
        '
        'tsslBCScanner
        '
        Me.tsslBCScanner.Name = "tsslBCScanner"
        Me.tsslBCScanner.Size = New System.Drawing.Size(120, 17)
        Me.tsslBCScanner.Text = "Scanner: None"
        '
        'tsOperator
        '
        Me.tsOperator.Name = "tsOperator"
        Me.tsOperator.Size = New System.Drawing.Size(120, 17)
        Me.tsOperator.Tag = "Operator: {0}"
        Me.tsOperator.Text = "Operator:"
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSignInOut, Me.mnutxtEmployee, Me.mnuSignOut, Me.mnuSep1, Me.mnuOpenRuns, Me.mnuOptions, Me.mnuSep2, Me.mnuExit})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.Size = New System.Drawing.Size(181, 170)
        '
        'mnuSignInOut
        '
        Me.mnuSignInOut.Name = "mnuSignInOut"
        Me.mnuSignInOut.Size = New System.Drawing.Size(180, 22)
        Me.mnuSignInOut.Text = "Sign In / Out"
        '
        'mnutxtEmployee
        '
        Me.mnutxtEmployee.Name = "mnutxtEmployee"
        Me.mnutxtEmployee.ReadOnly = True
        Me.mnutxtEmployee.Size = New System.Drawing.Size(150, 23)
        Me.mnutxtEmployee.Tag = "Employee: {0}"
        Me.mnutxtEmployee.Text = "Employee:"
        '
        'mnuSignOut
        '
        Me.mnuSignOut.Name = "mnuSignOut"
        Me.mnuSignOut.Size = New System.Drawing.Size(180, 22)
        Me.mnuSignOut.Text = "Sign Out"
        '
        'mnuSep1
        '
        Me.mnuSep1.Name = "mnuSep1"
        Me.mnuSep1.Size = New System.Drawing.Size(177, 6)
        '
        'mnuOpenRuns
        '
        Me.mnuOpenRuns.Name = "mnuOpenRuns"
        Me.mnuOpenRuns.Size = New System.Drawing.Size(180, 22)
        Me.mnuOpenRuns.Text = "Open Runs..."
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(180, 22)
        Me.mnuOptions.Text = "Options..."
        '
        'mnuSep2
        '
        Me.mnuSep2.Name = "mnuSep2"
        Me.mnuSep2.Size = New System.Drawing.Size(177, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(180, 22)
        Me.mnuExit.Text = "Exit"
        '
        'DsCWSSnapshot1
        '
        Me.DsCWSSnapshot1.DataSetName = "dsCWSSnapshot"
        Me.DsCWSSnapshot1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CabineTrackLogo
        '
        Me.CabineTrackLogo.Location = New System.Drawing.Point(548, 43)
        Me.CabineTrackLogo.Name = "CabineTrackLogo"
        Me.CabineTrackLogo.Size = New System.Drawing.Size(64, 64)
        Me.CabineTrackLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.CabineTrackLogo.TabStop = False
        '
        'CabineImageHeadingTextBox
        '
        Me.CabineImageHeadingTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CabineImageHeadingTextBox.Location = New System.Drawing.Point(620, 43)
        Me.CabineImageHeadingTextBox.Name = "CabineImageHeadingTextBox"
        Me.CabineImageHeadingTextBox.Size = New System.Drawing.Size(300, 30)
        Me.CabineImageHeadingTextBox.TabIndex = 102
        Me.CabineImageHeadingTextBox.TextContent = "RFID Verification"
        '
        'btnMenu
        '
        Me.btnMenu.Location = New System.Drawing.Point(930, 43)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(80, 30)
        Me.btnMenu.TabIndex = 103
        Me.btnMenu.Text = "Menu (F8)"
        Me.btnMenu.UseVisualStyleBackColor = True
        '
        'lblConnectionStatus
        '
        Me.lblConnectionStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConnectionStatus.Location = New System.Drawing.Point(16, 120)
        Me.lblConnectionStatus.Name = "lblConnectionStatus"
        Me.lblConnectionStatus.Size = New System.Drawing.Size(160, 24)
        Me.lblConnectionStatus.TabIndex = 104
        Me.lblConnectionStatus.Text = "Reader"
        Me.lblConnectionStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaderState
        '
        Me.lblReaderState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaderState.Location = New System.Drawing.Point(184, 120)
        Me.lblReaderState.Name = "lblReaderState"
        Me.lblReaderState.Size = New System.Drawing.Size(120, 24)
        Me.lblReaderState.TabIndex = 105
        Me.lblReaderState.Text = "Stopped"
        Me.lblReaderState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReadIndicator
        '
        Me.lblReadIndicator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReadIndicator.Location = New System.Drawing.Point(312, 120)
        Me.lblReadIndicator.Name = "lblReadIndicator"
        Me.lblReadIndicator.Size = New System.Drawing.Size(90, 24)
        Me.lblReadIndicator.TabIndex = 106
        Me.lblReadIndicator.Text = "Read"
        Me.lblReadIndicator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblApresTagRead
        '
        Me.lblApresTagRead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblApresTagRead.Location = New System.Drawing.Point(410, 120)
        Me.lblApresTagRead.Name = "lblApresTagRead"
        Me.lblApresTagRead.Size = New System.Drawing.Size(250, 24)
        Me.lblApresTagRead.TabIndex = 107
        Me.lblApresTagRead.Text = ""
        Me.lblApresTagRead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVerificationStatus
        '
        Me.lblVerificationStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerificationStatus.Location = New System.Drawing.Point(668, 120)
        Me.lblVerificationStatus.Name = "lblVerificationStatus"
        Me.lblVerificationStatus.Size = New System.Drawing.Size(340, 24)
        Me.lblVerificationStatus.TabIndex = 108
        Me.lblVerificationStatus.Text = ""
        Me.lblVerificationStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSerialNbr
        '
        Me.lblSerialNbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerialNbr.Location = New System.Drawing.Point(16, 150)
        Me.lblSerialNbr.Name = "lblSerialNbr"
        Me.lblSerialNbr.Size = New System.Drawing.Size(200, 24)
        Me.lblSerialNbr.TabIndex = 109
        Me.lblSerialNbr.Text = ""
        Me.lblSerialNbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWorkOrder
        '
        Me.lblWorkOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWorkOrder.Location = New System.Drawing.Point(224, 150)
        Me.lblWorkOrder.Name = "lblWorkOrder"
        Me.lblWorkOrder.Size = New System.Drawing.Size(200, 24)
        Me.lblWorkOrder.TabIndex = 110
        Me.lblWorkOrder.Text = ""
        Me.lblWorkOrder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPartNbr
        '
        Me.lblPartNbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPartNbr.Location = New System.Drawing.Point(432, 150)
        Me.lblPartNbr.Name = "lblPartNbr"
        Me.lblPartNbr.Size = New System.Drawing.Size(200, 24)
        Me.lblPartNbr.TabIndex = 111
        Me.lblPartNbr.Text = ""
        Me.lblPartNbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCount
        '
        Me.lblCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCount.Location = New System.Drawing.Point(640, 150)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(200, 24)
        Me.lblCount.TabIndex = 112
        Me.lblCount.Tag = "{0} of {1}"
        Me.lblCount.Text = "0 of 0"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIncorrectDoor
        '
        Me.lblIncorrectDoor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIncorrectDoor.Location = New System.Drawing.Point(16, 180)
        Me.lblIncorrectDoor.Name = "lblIncorrectDoor"
        Me.lblIncorrectDoor.Size = New System.Drawing.Size(190, 40)
        Me.lblIncorrectDoor.TabIndex = 113
        Me.lblIncorrectDoor.Text = "Wrong Item"
        Me.lblIncorrectDoor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTagPreviouslyRead
        '
        Me.lblTagPreviouslyRead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTagPreviouslyRead.Location = New System.Drawing.Point(214, 180)
        Me.lblTagPreviouslyRead.Name = "lblTagPreviouslyRead"
        Me.lblTagPreviouslyRead.Size = New System.Drawing.Size(190, 40)
        Me.lblTagPreviouslyRead.TabIndex = 114
        Me.lblTagPreviouslyRead.Text = "Already Verified"
        Me.lblTagPreviouslyRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMultipleTags
        '
        Me.lblMultipleTags.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMultipleTags.Location = New System.Drawing.Point(412, 180)
        Me.lblMultipleTags.Name = "lblMultipleTags"
        Me.lblMultipleTags.Size = New System.Drawing.Size(190, 40)
        Me.lblMultipleTags.TabIndex = 115
        Me.lblMultipleTags.Text = "Multiple Tags"
        Me.lblMultipleTags.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTagError
        '
        Me.lblTagError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTagError.Location = New System.Drawing.Point(610, 180)
        Me.lblTagError.Name = "lblTagError"
        Me.lblTagError.Size = New System.Drawing.Size(190, 40)
        Me.lblTagError.TabIndex = 116
        Me.lblTagError.Text = "Quantity Mismatch"
        Me.lblTagError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlankTag
        '
        Me.lblBlankTag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBlankTag.Location = New System.Drawing.Point(808, 180)
        Me.lblBlankTag.Name = "lblBlankTag"
        Me.lblBlankTag.Size = New System.Drawing.Size(190, 40)
        Me.lblBlankTag.TabIndex = 117
        Me.lblBlankTag.Text = "Not an AWC Tag"
        Me.lblBlankTag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvMultiTags
        '
        Me.lvMultiTags.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chWMNumber, Me.chBlank, Me.chAWC96})
        Me.lvMultiTags.FullRowSelect = True
        Me.lvMultiTags.HideSelection = False
        Me.lvMultiTags.Location = New System.Drawing.Point(16, 230)
        Me.lvMultiTags.Name = "lvMultiTags"
        Me.lvMultiTags.Size = New System.Drawing.Size(500, 180)
        Me.lvMultiTags.TabIndex = 118
        Me.lvMultiTags.UseCompatibleStateImageBehavior = False
        Me.lvMultiTags.View = System.Windows.Forms.View.Details
        '
        'chWMNumber
        '
        Me.chWMNumber.Text = "WM #"
        Me.chWMNumber.Width = 200
        '
        'chBlank
        '
        Me.chBlank.Text = ""
        Me.chBlank.Width = 60
        '
        'chAWC96
        '
        Me.chAWC96.Text = "AWC"
        Me.chAWC96.Width = 200
        '
        'lstAndons
        '
        Me.lstAndons.Location = New System.Drawing.Point(524, 230)
        Me.lstAndons.Name = "lstAndons"
        Me.lstAndons.Size = New System.Drawing.Size(240, 180)
        Me.lstAndons.TabIndex = 119
        Me.lstAndons.UseCompatibleStateImageBehavior = False
        Me.lstAndons.View = System.Windows.Forms.View.List
        '
        'pnlAndon
        '
        Me.pnlAndon.Controls.Add(Me.lstAndonErrors)
        Me.pnlAndon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAndon.Location = New System.Drawing.Point(772, 230)
        Me.pnlAndon.Name = "pnlAndon"
        Me.pnlAndon.Size = New System.Drawing.Size(240, 180)
        Me.pnlAndon.TabIndex = 120
        Me.pnlAndon.Visible = False
        '
        'lstAndonErrors
        '
        Me.lstAndonErrors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAndonErrors.FormattingEnabled = True
        Me.lstAndonErrors.Name = "lstAndonErrors"
        Me.lstAndonErrors.TabIndex = 121
        '
        'lblAndonMaterialHold
        '
        Me.lblAndonMaterialHold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAndonMaterialHold.Location = New System.Drawing.Point(540, 420)
        Me.lblAndonMaterialHold.Name = "lblAndonMaterialHold"
        Me.lblAndonMaterialHold.Size = New System.Drawing.Size(230, 30)
        Me.lblAndonMaterialHold.TabIndex = 122
        Me.lblAndonMaterialHold.Text = "Material Hold"
        Me.lblAndonMaterialHold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAndonProductionDelayed
        '
        Me.lblAndonProductionDelayed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAndonProductionDelayed.Location = New System.Drawing.Point(540, 456)
        Me.lblAndonProductionDelayed.Name = "lblAndonProductionDelayed"
        Me.lblAndonProductionDelayed.Size = New System.Drawing.Size(230, 30)
        Me.lblAndonProductionDelayed.TabIndex = 123
        Me.lblAndonProductionDelayed.Text = "Production Delayed"
        Me.lblAndonProductionDelayed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAndonNoShipDocs
        '
        Me.lblAndonNoShipDocs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAndonNoShipDocs.Location = New System.Drawing.Point(540, 492)
        Me.lblAndonNoShipDocs.Name = "lblAndonNoShipDocs"
        Me.lblAndonNoShipDocs.Size = New System.Drawing.Size(230, 30)
        Me.lblAndonNoShipDocs.TabIndex = 124
        Me.lblAndonNoShipDocs.Text = "No Shipping Documents"
        Me.lblAndonNoShipDocs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAndonProcessComplete
        '
        Me.lblAndonProcessComplete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAndonProcessComplete.Location = New System.Drawing.Point(540, 528)
        Me.lblAndonProcessComplete.Name = "lblAndonProcessComplete"
        Me.lblAndonProcessComplete.Size = New System.Drawing.Size(230, 30)
        Me.lblAndonProcessComplete.TabIndex = 125
        Me.lblAndonProcessComplete.Text = "Process Complete"
        Me.lblAndonProcessComplete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAndonQualityHold
        '
        Me.lblAndonQualityHold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAndonQualityHold.Location = New System.Drawing.Point(540, 564)
        Me.lblAndonQualityHold.Name = "lblAndonQualityHold"
        Me.lblAndonQualityHold.Size = New System.Drawing.Size(230, 30)
        Me.lblAndonQualityHold.TabIndex = 126
        Me.lblAndonQualityHold.Text = "Quality Hold"
        Me.lblAndonQualityHold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucTagInitialization
        '
        Me.ucTagInitialization.Location = New System.Drawing.Point(780, 420)
        Me.ucTagInitialization.Name = "ucTagInitialization"
        Me.ucTagInitialization.Size = New System.Drawing.Size(230, 190)
        Me.ucTagInitialization.TabIndex = 127
        Me.ucTagInitialization.Visible = False
        '
        'btnRunMode
        '
        Me.btnRunMode.Location = New System.Drawing.Point(289, 470)
        Me.btnRunMode.Name = "btnRunMode"
        Me.btnRunMode.Size = New System.Drawing.Size(112, 32)
        Me.btnRunMode.TabIndex = 128
        Me.btnRunMode.Text = "Turn System On"
        Me.btnRunMode.UseVisualStyleBackColor = True
        '
        'btnToggleRunStatus
        '
        Me.btnToggleRunStatus.Location = New System.Drawing.Point(409, 470)
        Me.btnToggleRunStatus.Name = "btnToggleRunStatus"
        Me.btnToggleRunStatus.Size = New System.Drawing.Size(112, 32)
        Me.btnToggleRunStatus.TabIndex = 129
        Me.btnToggleRunStatus.Text = "Start / Stop"
        Me.btnToggleRunStatus.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(289, 508)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(112, 32)
        Me.btnStart.TabIndex = 130
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.Location = New System.Drawing.Point(409, 508)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(112, 32)
        Me.btnRun.TabIndex = 131
        Me.btnRun.Text = "Run (F1)"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnReadTagsStartStop
        '
        Me.btnReadTagsStartStop.Location = New System.Drawing.Point(289, 546)
        Me.btnReadTagsStartStop.Name = "btnReadTagsStartStop"
        Me.btnReadTagsStartStop.Size = New System.Drawing.Size(112, 32)
        Me.btnReadTagsStartStop.TabIndex = 132
        Me.btnReadTagsStartStop.Text = "Read Tags"
        Me.btnReadTagsStartStop.UseVisualStyleBackColor = True
        '
        'btnReadBadge
        '
        Me.btnReadBadge.Location = New System.Drawing.Point(409, 546)
        Me.btnReadBadge.Name = "btnReadBadge"
        Me.btnReadBadge.Size = New System.Drawing.Size(112, 32)
        Me.btnReadBadge.TabIndex = 133
        Me.btnReadBadge.Text = "Barcode (F3)"
        Me.btnReadBadge.UseVisualStyleBackColor = True
        '
        'btnVerify
        '
        Me.btnVerify.Location = New System.Drawing.Point(289, 584)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(112, 32)
        Me.btnVerify.TabIndex = 134
        Me.btnVerify.Text = "Verify (F4)"
        Me.btnVerify.UseVisualStyleBackColor = True
        '
        'btnScanCount
        '
        Me.btnScanCount.Location = New System.Drawing.Point(409, 584)
        Me.btnScanCount.Name = "btnScanCount"
        Me.btnScanCount.Size = New System.Drawing.Size(112, 32)
        Me.btnScanCount.TabIndex = 135
        Me.btnScanCount.Text = "Scan Count (F5)"
        Me.btnScanCount.UseVisualStyleBackColor = True
        '
        'btnReaderEnable
        '
        Me.btnReaderEnable.Location = New System.Drawing.Point(289, 622)
        Me.btnReaderEnable.Name = "btnReaderEnable"
        Me.btnReaderEnable.Size = New System.Drawing.Size(112, 32)
        Me.btnReaderEnable.TabIndex = 136
        Me.btnReaderEnable.Text = "Reader Reset (F10)"
        Me.btnReaderEnable.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(409, 622)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 32)
        Me.btnSave.TabIndex = 137
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(289, 660)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(112, 32)
        Me.btnPrint.TabIndex = 138
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnLogout
        '
        Me.btnLogout.Location = New System.Drawing.Point(409, 660)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(112, 32)
        Me.btnLogout.TabIndex = 139
        Me.btnLogout.Text = "Logout"
        Me.btnLogout.UseVisualStyleBackColor = True
        '
        'cmdAdministration
        '
        Me.cmdAdministration.Location = New System.Drawing.Point(289, 698)
        Me.cmdAdministration.Name = "cmdAdministration"
        Me.cmdAdministration.Size = New System.Drawing.Size(112, 32)
        Me.cmdAdministration.TabIndex = 140
        Me.cmdAdministration.Text = "Administration"
        Me.cmdAdministration.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStatus.Location = New System.Drawing.Point(540, 620)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(470, 30)
        Me.lblStatus.TabIndex = 141
        Me.lblStatus.Tag = "{0} of {1} verified"
        Me.lblStatus.Text = ""
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessages
        '
        Me.lblMessages.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMessages.Location = New System.Drawing.Point(540, 656)
        Me.lblMessages.Name = "lblMessages"
        Me.lblMessages.Size = New System.Drawing.Size(470, 30)
        Me.lblMessages.TabIndex = 142
        Me.lblMessages.Text = ""
        Me.lblMessages.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblErrorMessage
        '
        Me.lblErrorMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblErrorMessage.Location = New System.Drawing.Point(540, 692)
        Me.lblErrorMessage.Name = "lblErrorMessage"
        Me.lblErrorMessage.Size = New System.Drawing.Size(470, 30)
        Me.lblErrorMessage.TabIndex = 143
        Me.lblErrorMessage.Text = ""
        Me.lblErrorMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'heartbeatTimer
        '
        '
        'tmrResetList
        '
        '
        'tmrResultDisplay
        '
        '
        'tmrConnectionStatusLogger
        '
        '
        'tmrReadTimeout
        '
        Me.tmrReadTimeout.Interval = 7000
        '
        'tmrAutoReset
        '
        Me.tmrAutoReset.Interval = 7000
        '
        'tmrReadBadge
        '
        '
        'tmrResetAndon
        '
        Me.tmrResetAndon.Interval = 7000
        '
        'tmrInactive
        '
        Me.tmrInactive.Enabled = True
        Me.tmrInactive.Interval = 60000
        '
        'tmrInventoryColorUpdate
        '
        Me.tmrInventoryColorUpdate.Enabled = True
        Me.tmrInventoryColorUpdate.Interval = 500
        '
        'frmRFIDVerification
        '
        Me.ClientSize = New System.Drawing.Size(1024, 960)
        Me.Controls.Add(Me.btnSyncComputers)
        Me.Controls.Add(Me.btnLightRF)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.gbxLastRead)
        Me.Controls.Add(Me.gbxInventory)
        Me.Controls.Add(Me.msRFIDVerification)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.CabineTrackLogo)
        Me.Controls.Add(Me.CabineImageHeadingTextBox)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.lblConnectionStatus)
        Me.Controls.Add(Me.lblReaderState)
        Me.Controls.Add(Me.lblReadIndicator)
        Me.Controls.Add(Me.lblApresTagRead)
        Me.Controls.Add(Me.lblVerificationStatus)
        Me.Controls.Add(Me.lblSerialNbr)
        Me.Controls.Add(Me.lblWorkOrder)
        Me.Controls.Add(Me.lblPartNbr)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lblIncorrectDoor)
        Me.Controls.Add(Me.lblTagPreviouslyRead)
        Me.Controls.Add(Me.lblMultipleTags)
        Me.Controls.Add(Me.lblTagError)
        Me.Controls.Add(Me.lblBlankTag)
        Me.Controls.Add(Me.lvMultiTags)
        Me.Controls.Add(Me.lstAndons)
        Me.Controls.Add(Me.pnlAndon)
        Me.Controls.Add(Me.lblAndonMaterialHold)
        Me.Controls.Add(Me.lblAndonProductionDelayed)
        Me.Controls.Add(Me.lblAndonNoShipDocs)
        Me.Controls.Add(Me.lblAndonProcessComplete)
        Me.Controls.Add(Me.lblAndonQualityHold)
        Me.Controls.Add(Me.ucTagInitialization)
        Me.Controls.Add(Me.btnRunMode)
        Me.Controls.Add(Me.btnToggleRunStatus)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnReadTagsStartStop)
        Me.Controls.Add(Me.btnReadBadge)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.btnScanCount)
        Me.Controls.Add(Me.btnReaderEnable)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnLogout)
        Me.Controls.Add(Me.cmdAdministration)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblMessages)
        Me.Controls.Add(Me.lblErrorMessage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.msRFIDVerification
        Me.Name = "frmRFIDVerification"
        Me.Text = "RFID Verification"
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
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.cmsMenu.ResumeLayout(False)
        Me.cmsMenu.PerformLayout()
        Me.pnlAndon.ResumeLayout(False)
        CType(Me.CabineTrackLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCWSSnapshot1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents tsOperator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CabineTrackLogo As System.Windows.Forms.PictureBox
    Friend WithEvents CabineImageHeadingTextBox As NorthernApex.UIComponents.ImageHeadingTextBox
    Friend WithEvents lblConnectionStatus As System.Windows.Forms.Label
    Friend WithEvents lblReaderState As System.Windows.Forms.Label
    Friend WithEvents lblReadIndicator As System.Windows.Forms.Label
    Friend WithEvents lblApresTagRead As System.Windows.Forms.Label
    Friend WithEvents lblVerificationStatus As System.Windows.Forms.Label
    Friend WithEvents lblSerialNbr As System.Windows.Forms.Label
    Friend WithEvents lblWorkOrder As System.Windows.Forms.Label
    Friend WithEvents lblPartNbr As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents chWMNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents chBlank As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstAndons As System.Windows.Forms.ListView
    Friend WithEvents pnlAndon As System.Windows.Forms.Panel
    Friend WithEvents lstAndonErrors As System.Windows.Forms.ListBox
    Friend WithEvents lblAndonMaterialHold As System.Windows.Forms.Label
    Friend WithEvents lblAndonProductionDelayed As System.Windows.Forms.Label
    Friend WithEvents lblAndonNoShipDocs As System.Windows.Forms.Label
    Friend WithEvents lblAndonProcessComplete As System.Windows.Forms.Label
    Friend WithEvents lblAndonQualityHold As System.Windows.Forms.Label
    Friend WithEvents ucTagInitialization As RFIDVerification.TagInitializationControl
    Friend WithEvents btnRunMode As System.Windows.Forms.Button
    Friend WithEvents btnToggleRunStatus As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnReadBadge As System.Windows.Forms.Button
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents btnScanCount As System.Windows.Forms.Button
    Friend WithEvents btnReaderEnable As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnLogout As System.Windows.Forms.Button
    Friend WithEvents cmdAdministration As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblErrorMessage As System.Windows.Forms.Label
    Friend WithEvents heartbeatTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrResetList As System.Windows.Forms.Timer
    Friend WithEvents tmrResultDisplay As System.Windows.Forms.Timer
    Friend WithEvents tmrConnectionStatusLogger As System.Windows.Forms.Timer
    Friend WithEvents tmrReadTimeout As System.Windows.Forms.Timer
    Friend WithEvents tmrAutoReset As System.Windows.Forms.Timer
    Friend WithEvents tmrReadBadge As System.Windows.Forms.Timer
End Class
