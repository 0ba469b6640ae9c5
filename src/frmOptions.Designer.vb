Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblOptionName As System.Windows.Forms.Label
    Friend WithEvents lblSeparator As System.Windows.Forms.Label
    Friend WithEvents tabEmailNotification As System.Windows.Forms.TabPage
    Friend WithEvents chkEnableEmailNotifications As System.Windows.Forms.CheckBox
    Friend WithEvents lblSMTPServerName As System.Windows.Forms.Label
    Friend WithEvents txtSMTPServerName As System.Windows.Forms.TextBox
    Friend WithEvents txtFromAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtToAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblFromAdrs As System.Windows.Forms.Label
    Friend WithEvents lblToAddress As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents btnSendTestEmail As System.Windows.Forms.Button
    Friend WithEvents tabRG900RFID As System.Windows.Forms.TabPage
    Friend WithEvents lblRG900SerialNumber As System.Windows.Forms.Label
    Friend WithEvents cboRG900SerialNumber As System.Windows.Forms.ComboBox
    Friend WithEvents lblRG900Power As System.Windows.Forms.Label
    Friend WithEvents txtRG900Power As System.Windows.Forms.TextBox
    Friend WithEvents lblRG900PowerUoM As System.Windows.Forms.Label
    Friend WithEvents btnTestConnection As System.Windows.Forms.Button
    Friend WithEvents lblRG900Status As System.Windows.Forms.Label
    Friend WithEvents lblRG900Info As System.Windows.Forms.Label
    Friend WithEvents tabShifts As System.Windows.Forms.TabPage
    Friend WithEvents lblShift1StartTime As System.Windows.Forms.Label
    Friend WithEvents dtpShift1StartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblShift2StartTime As System.Windows.Forms.Label
    Friend WithEvents dtpShift2StartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblShift3StartTime As System.Windows.Forms.Label
    Friend WithEvents dtpShift3StartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents tabTagData As System.Windows.Forms.TabPage
    Friend WithEvents txtStationId As System.Windows.Forms.TextBox
    Friend WithEvents txtPlantCode As System.Windows.Forms.TextBox
    Friend WithEvents lblStationId As System.Windows.Forms.Label
    Friend WithEvents lblPlantCode As System.Windows.Forms.Label
    Friend WithEvents lblMfrCode As System.Windows.Forms.Label
    Friend WithEvents cboFilterValue As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilterValue As System.Windows.Forms.Label
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDownActivityTimeout As System.Windows.Forms.Button
    Friend WithEvents btnUpActivityTimeout As System.Windows.Forms.Button
    Friend WithEvents dtpActivityTimeout As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblHostIPAdrs As System.Windows.Forms.Label
    Friend WithEvents txtCoreEPName As System.Windows.Forms.TextBox
    Friend WithEvents txtStationName As System.Windows.Forms.TextBox
    Friend WithEvents lblStationName As System.Windows.Forms.Label
    Friend WithEvents tbcOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents tabSecurity As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrentPassword As System.Windows.Forms.Label
    Friend WithEvents btnSetNewPassword As System.Windows.Forms.Button
    Friend WithEvents txtNewPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents lblNewPassword2 As System.Windows.Forms.Label
    Friend WithEvents txtNewPassword1 As System.Windows.Forms.TextBox
    Friend WithEvents lblNewPassword1 As System.Windows.Forms.Label
    Friend WithEvents txtCurrentPassword As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPassword2Current As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword2New1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ' The fields the validation and loading code (frmOptions.LoadSettings.vb, .Validation.vb) names
    ' and no designer piece declares under another name. No setting stands behind them, so they are
    ' created but not laid out.
    Friend WithEvents gbFtdiController As System.Windows.Forms.GroupBox
    Friend WithEvents gbBarcodeReader As System.Windows.Forms.GroupBox
    Friend WithEvents gbScale As System.Windows.Forms.GroupBox
    Friend WithEvents gbSlaveServerConnectivity As System.Windows.Forms.GroupBox
    Friend WithEvents gbProxyServerConnectivity As System.Windows.Forms.GroupBox
    Friend WithEvents gbProxyDb As System.Windows.Forms.GroupBox
    Friend WithEvents gbSlaveDb As System.Windows.Forms.GroupBox
    Friend WithEvents gbRemoteDbConnectivity As System.Windows.Forms.GroupBox
    Friend WithEvents gbRemoteDb As System.Windows.Forms.GroupBox
    Friend WithEvents chkIsLocalDb As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsMasterServer As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableScaleRejectOffset As System.Windows.Forms.CheckBox
    Friend WithEvents dtpWsLogLockStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblRemoteDbConnectivity As System.Windows.Forms.Label
    Friend WithEvents lblRemoteDb As System.Windows.Forms.Label
    Friend WithEvents lblProxyServerConnectivity As System.Windows.Forms.Label
    Friend WithEvents lblProxyDb As System.Windows.Forms.Label
    Friend WithEvents tbxLibrarySysID As System.Windows.Forms.TextBox
    Friend WithEvents tbxLibraryName As System.Windows.Forms.TextBox
    Friend WithEvents tbxLibraryLine1 As System.Windows.Forms.TextBox
    Friend WithEvents tbxRFIDDBPath As System.Windows.Forms.TextBox
    Friend WithEvents tbxRFIDDB_BackupPath As System.Windows.Forms.TextBox
    Friend WithEvents cbxReadCycleCount As System.Windows.Forms.ComboBox
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider

    ''' <summary>
    ''' Creates and lays out the controls. An input control's Tag names the App.Configuration property
    ''' it shows (read by NorthernApex.Serialization.DataBind).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.tlpMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.btnGeneral = New System.Windows.Forms.Button()
        Me.btnDatabase = New System.Windows.Forms.Button()
        Me.btnSecurity = New System.Windows.Forms.Button()
        Me.btnRG900RFID = New System.Windows.Forms.Button()
        Me.btnShifts = New System.Windows.Forms.Button()
        Me.btnTagData = New System.Windows.Forms.Button()
        Me.lblOptionName = New System.Windows.Forms.Label()
        Me.lblSeparator = New System.Windows.Forms.Label()
        Me.tbcOptions = New System.Windows.Forms.TabControl()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.tabDatabase = New System.Windows.Forms.TabPage()
        Me.tabSecurity = New System.Windows.Forms.TabPage()
        Me.tabRG900RFID = New System.Windows.Forms.TabPage()
        Me.tabShifts = New System.Windows.Forms.TabPage()
        Me.tabTagData = New System.Windows.Forms.TabPage()
        Me.tabEmailNotification = New System.Windows.Forms.TabPage()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblStationName = New System.Windows.Forms.Label()
        Me.txtStationName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboPlant = New System.Windows.Forms.ComboBox()
        Me.lblHostIPAdrs = New System.Windows.Forms.Label()
        Me.txtCoreEPName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAndonTimeOut = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpActivityTimeout = New System.Windows.Forms.DateTimePicker()
        Me.btnUpActivityTimeout = New System.Windows.Forms.Button()
        Me.btnDownActivityTimeout = New System.Windows.Forms.Button()
        Me.cbEnableVerboseLogging = New System.Windows.Forms.CheckBox()
        Me.lblCurVersion = New System.Windows.Forms.Label()
        Me.grpCabinetTrack = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCabTrkServer = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCabTrkCatalog = New System.Windows.Forms.TextBox()
        Me.chkCabTrkIntegratedSecurity = New System.Windows.Forms.CheckBox()
        Me.lblCabineTrackUserID = New System.Windows.Forms.Label()
        Me.txtCabTrkUserID = New System.Windows.Forms.TextBox()
        Me.lblCabinetTrackPassword = New System.Windows.Forms.Label()
        Me.txtCabTrkPassword = New System.Windows.Forms.TextBox()
        Me.btnTestCabineTRACKConnection = New System.Windows.Forms.Button()
        Me.gbSnapShot = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSnapShtServer = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSnapShtCatalog = New System.Windows.Forms.TextBox()
        Me.chkSnapShtIntegratedSecurity = New System.Windows.Forms.CheckBox()
        Me.lblSnapShtUserID = New System.Windows.Forms.Label()
        Me.txtSnapShtUserID = New System.Windows.Forms.TextBox()
        Me.lblSnapShtPassword = New System.Windows.Forms.Label()
        Me.txtSnapShtPassword = New System.Windows.Forms.TextBox()
        Me.btnSQLTest = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCurrentPassword = New System.Windows.Forms.Label()
        Me.txtCurrentPassword = New System.Windows.Forms.TextBox()
        Me.lblNewPassword1 = New System.Windows.Forms.Label()
        Me.txtNewPassword1 = New System.Windows.Forms.TextBox()
        Me.lblNewPassword2 = New System.Windows.Forms.Label()
        Me.txtNewPassword2 = New System.Windows.Forms.TextBox()
        Me.btnSetNewPassword = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPassword2Current = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPassword2New1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPassword2New2 = New System.Windows.Forms.TextBox()
        Me.btnSetNewPassword2 = New System.Windows.Forms.Button()
        Me.lblRG900SerialNumber = New System.Windows.Forms.Label()
        Me.cboRG900SerialNumber = New System.Windows.Forms.ComboBox()
        Me.lblRG900Power = New System.Windows.Forms.Label()
        Me.txtRG900Power = New System.Windows.Forms.TextBox()
        Me.lblRG900PowerUoM = New System.Windows.Forms.Label()
        Me.btnTestConnection = New System.Windows.Forms.Button()
        Me.lblRG900Status = New System.Windows.Forms.Label()
        Me.lblRG900Info = New System.Windows.Forms.Label()
        Me.lblShift1StartTime = New System.Windows.Forms.Label()
        Me.dtpShift1StartTime = New System.Windows.Forms.DateTimePicker()
        Me.lblShift2StartTime = New System.Windows.Forms.Label()
        Me.dtpShift2StartTime = New System.Windows.Forms.DateTimePicker()
        Me.lblShift3StartTime = New System.Windows.Forms.Label()
        Me.dtpShift3StartTime = New System.Windows.Forms.DateTimePicker()
        Me.lblStationId = New System.Windows.Forms.Label()
        Me.txtStationId = New System.Windows.Forms.TextBox()
        Me.lblPlantCode = New System.Windows.Forms.Label()
        Me.txtPlantCode = New System.Windows.Forms.TextBox()
        Me.lblMfrCode = New System.Windows.Forms.Label()
        Me.txtMfrCode = New System.Windows.Forms.TextBox()
        Me.lblFilterValue = New System.Windows.Forms.Label()
        Me.cboFilterValue = New System.Windows.Forms.ComboBox()
        Me.chkEnableEmailNotifications = New System.Windows.Forms.CheckBox()
        Me.lblSMTPServerName = New System.Windows.Forms.Label()
        Me.txtSMTPServerName = New System.Windows.Forms.TextBox()
        Me.lblFromAdrs = New System.Windows.Forms.Label()
        Me.txtFromAddress = New System.Windows.Forms.TextBox()
        Me.lblToAddress = New System.Windows.Forms.Label()
        Me.txtToAddress = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.btnSendTestEmail = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me._components)
        Me.gbFtdiController = New System.Windows.Forms.GroupBox()
        Me.gbBarcodeReader = New System.Windows.Forms.GroupBox()
        Me.gbScale = New System.Windows.Forms.GroupBox()
        Me.gbSlaveServerConnectivity = New System.Windows.Forms.GroupBox()
        Me.gbProxyServerConnectivity = New System.Windows.Forms.GroupBox()
        Me.gbProxyDb = New System.Windows.Forms.GroupBox()
        Me.gbSlaveDb = New System.Windows.Forms.GroupBox()
        Me.gbRemoteDbConnectivity = New System.Windows.Forms.GroupBox()
        Me.gbRemoteDb = New System.Windows.Forms.GroupBox()
        Me.chkIsLocalDb = New System.Windows.Forms.CheckBox()
        Me.chkIsMasterServer = New System.Windows.Forms.CheckBox()
        Me.chkEnableScaleRejectOffset = New System.Windows.Forms.CheckBox()
        Me.dtpWsLogLockStartTime = New System.Windows.Forms.DateTimePicker()
        Me.lblRemoteDbConnectivity = New System.Windows.Forms.Label()
        Me.lblRemoteDb = New System.Windows.Forms.Label()
        Me.lblProxyServerConnectivity = New System.Windows.Forms.Label()
        Me.lblProxyDb = New System.Windows.Forms.Label()
        Me.tbxLibrarySysID = New System.Windows.Forms.TextBox()
        Me.tbxLibraryName = New System.Windows.Forms.TextBox()
        Me.tbxLibraryLine1 = New System.Windows.Forms.TextBox()
        Me.tbxRFIDDBPath = New System.Windows.Forms.TextBox()
        Me.tbxRFIDDB_BackupPath = New System.Windows.Forms.TextBox()
        Me.cbxReadCycleCount = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        Me.tlpMenu.Name = "tlpMenu"
        Me.tlpMenu.Location = New System.Drawing.Point(12, 12)
        Me.tlpMenu.Size = New System.Drawing.Size(130, 240)
        Me.tlpMenu.ColumnCount = 1
        Me.tlpMenu.RowCount = 6
        Me.tlpMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.btnGeneral.Name = "btnGeneral"
        Me.btnGeneral.Text = "General"
        Me.btnGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Controls.Add(Me.btnGeneral, 0, 0)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.btnDatabase.Name = "btnDatabase"
        Me.btnDatabase.Text = "Database"
        Me.btnDatabase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Controls.Add(Me.btnDatabase, 0, 1)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.btnSecurity.Name = "btnSecurity"
        Me.btnSecurity.Text = "Security"
        Me.btnSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Controls.Add(Me.btnSecurity, 0, 2)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.btnRG900RFID.Name = "btnRG900RFID"
        Me.btnRG900RFID.Text = "RG900 RFID"
        Me.btnRG900RFID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Controls.Add(Me.btnRG900RFID, 0, 3)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.btnShifts.Name = "btnShifts"
        Me.btnShifts.Text = "Shifts"
        Me.btnShifts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Controls.Add(Me.btnShifts, 0, 4)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.btnTagData.Name = "btnTagData"
        Me.btnTagData.Text = "Tag Data"
        Me.btnTagData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Controls.Add(Me.btnTagData, 0, 5)
        Me.Controls.Add(Me.tlpMenu)
        Me.lblOptionName.Name = "lblOptionName"
        Me.lblOptionName.Location = New System.Drawing.Point(156, 12)
        Me.lblOptionName.Size = New System.Drawing.Size(590, 24)
        Me.lblOptionName.Text = "General"
        Me.lblOptionName.Font = New System.Drawing.Font(Me.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.lblOptionName)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.Location = New System.Drawing.Point(156, 40)
        Me.lblSeparator.Size = New System.Drawing.Size(590, 2)
        Me.lblSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.lblSeparator)
        Me.tbcOptions.Name = "tbcOptions"
        Me.tbcOptions.Location = New System.Drawing.Point(156, 48)
        Me.tbcOptions.Size = New System.Drawing.Size(590, 420)
        Me.Controls.Add(Me.tbcOptions)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcOptions.TabPages.Add(Me.tabGeneral)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Text = "Database"
        Me.tabDatabase.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcOptions.TabPages.Add(Me.tabDatabase)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Text = "Security"
        Me.tabSecurity.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcOptions.TabPages.Add(Me.tabSecurity)
        Me.tabRG900RFID.Name = "tabRG900RFID"
        Me.tabRG900RFID.Text = "RG900 RFID"
        Me.tabRG900RFID.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcOptions.TabPages.Add(Me.tabRG900RFID)
        Me.tabShifts.Name = "tabShifts"
        Me.tabShifts.Text = "Shifts"
        Me.tabShifts.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcOptions.TabPages.Add(Me.tabShifts)
        Me.tabTagData.Name = "tabTagData"
        Me.tabTagData.Text = "Tag Data"
        Me.tabTagData.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcOptions.TabPages.Add(Me.tabTagData)
        Me.tabEmailNotification.Name = "tabEmailNotification"
        Me.tabEmailNotification.Text = "E-mail Notification"
        Me.tabEmailNotification.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcOptions.TabPages.Add(Me.tabEmailNotification)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Location = New System.Drawing.Point(590, 480)
        Me.btnOK.Size = New System.Drawing.Size(75, 28)
        Me.btnOK.Text = "OK"
        Me.Controls.Add(Me.btnOK)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Location = New System.Drawing.Point(671, 480)
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.Text = "Cancel"
        Me.Controls.Add(Me.btnCancel)
        Me.lblStationName.Name = "lblStationName"
        Me.lblStationName.Location = New System.Drawing.Point(12, 18)
        Me.lblStationName.AutoSize = True
        Me.lblStationName.Text = "Station name:"
        Me.tabGeneral.Controls.Add(Me.lblStationName)
        Me.txtStationName.Name = "txtStationName"
        Me.txtStationName.Location = New System.Drawing.Point(190, 15)
        Me.txtStationName.Width = 250
        Me.txtStationName.Tag = "StationName"
        Me.tabGeneral.Controls.Add(Me.txtStationName)
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(12, 48)
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Plant:"
        Me.tabGeneral.Controls.Add(Me.Label3)
        Me.cboPlant.Name = "cboPlant"
        Me.cboPlant.Location = New System.Drawing.Point(190, 45)
        Me.cboPlant.Width = 250
        Me.cboPlant.Tag = "PlantName"
        Me.tabGeneral.Controls.Add(Me.cboPlant)
        Me.lblHostIPAdrs.Name = "lblHostIPAdrs"
        Me.lblHostIPAdrs.Location = New System.Drawing.Point(12, 78)
        Me.lblHostIPAdrs.AutoSize = True
        Me.lblHostIPAdrs.Text = "Core end point:"
        Me.tabGeneral.Controls.Add(Me.lblHostIPAdrs)
        Me.txtCoreEPName.Name = "txtCoreEPName"
        Me.txtCoreEPName.Location = New System.Drawing.Point(190, 75)
        Me.txtCoreEPName.Width = 250
        Me.txtCoreEPName.Tag = "CoreEndPointName"
        Me.tabGeneral.Controls.Add(Me.txtCoreEPName)
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(12, 108)
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Andon timeout (seconds):"
        Me.tabGeneral.Controls.Add(Me.Label2)
        Me.txtAndonTimeOut.Name = "txtAndonTimeOut"
        Me.txtAndonTimeOut.Location = New System.Drawing.Point(190, 105)
        Me.txtAndonTimeOut.Width = 60
        Me.txtAndonTimeOut.Tag = "AndonTimer_Seconds"
        Me.tabGeneral.Controls.Add(Me.txtAndonTimeOut)
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(12, 138)
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Inactivity timeout (h:mm):"
        Me.tabGeneral.Controls.Add(Me.Label1)
        Me.dtpActivityTimeout.Name = "dtpActivityTimeout"
        Me.dtpActivityTimeout.Location = New System.Drawing.Point(190, 135)
        Me.dtpActivityTimeout.Width = 80
        Me.dtpActivityTimeout.Tag = "InactivityTimeout"
        Me.dtpActivityTimeout.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpActivityTimeout.CustomFormat = "H:mm"
        Me.tabGeneral.Controls.Add(Me.dtpActivityTimeout)
        Me.btnUpActivityTimeout.Name = "btnUpActivityTimeout"
        Me.btnUpActivityTimeout.Location = New System.Drawing.Point(275, 135)
        Me.btnUpActivityTimeout.Size = New System.Drawing.Size(28, 23)
        Me.btnUpActivityTimeout.Text = "+"
        Me.tabGeneral.Controls.Add(Me.btnUpActivityTimeout)
        Me.btnDownActivityTimeout.Name = "btnDownActivityTimeout"
        Me.btnDownActivityTimeout.Location = New System.Drawing.Point(305, 135)
        Me.btnDownActivityTimeout.Size = New System.Drawing.Size(28, 23)
        Me.btnDownActivityTimeout.Text = "-"
        Me.tabGeneral.Controls.Add(Me.btnDownActivityTimeout)
        Me.cbEnableVerboseLogging.Name = "cbEnableVerboseLogging"
        Me.cbEnableVerboseLogging.Location = New System.Drawing.Point(12, 165)
        Me.cbEnableVerboseLogging.AutoSize = True
        Me.cbEnableVerboseLogging.Text = "Enable verbose logging"
        Me.cbEnableVerboseLogging.Tag = "VerboseLoggingEnabled"
        Me.tabGeneral.Controls.Add(Me.cbEnableVerboseLogging)
        Me.lblCurVersion.Name = "lblCurVersion"
        Me.lblCurVersion.Location = New System.Drawing.Point(12, 360)
        Me.lblCurVersion.AutoSize = True
        Me.lblCurVersion.Text = "Version {0}.{1}.{2}"
        Me.tabGeneral.Controls.Add(Me.lblCurVersion)
        Me.grpCabinetTrack.Name = "grpCabinetTrack"
        Me.grpCabinetTrack.Location = New System.Drawing.Point(8, 8)
        Me.grpCabinetTrack.Size = New System.Drawing.Size(565, 185)
        Me.grpCabinetTrack.Text = "CabineTRACK database"
        Me.tabDatabase.Controls.Add(Me.grpCabinetTrack)
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(12, 25)
        Me.Label9.AutoSize = True
        Me.Label9.Text = "Server:"
        Me.grpCabinetTrack.Controls.Add(Me.Label9)
        Me.txtCabTrkServer.Name = "txtCabTrkServer"
        Me.txtCabTrkServer.Location = New System.Drawing.Point(140, 22)
        Me.txtCabTrkServer.Width = 250
        Me.txtCabTrkServer.Tag = "CabineTRACKServer"
        Me.grpCabinetTrack.Controls.Add(Me.txtCabTrkServer)
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(12, 55)
        Me.Label8.AutoSize = True
        Me.Label8.Text = "Database:"
        Me.grpCabinetTrack.Controls.Add(Me.Label8)
        Me.txtCabTrkCatalog.Name = "txtCabTrkCatalog"
        Me.txtCabTrkCatalog.Location = New System.Drawing.Point(140, 52)
        Me.txtCabTrkCatalog.Width = 250
        Me.txtCabTrkCatalog.Tag = "CabineTRACKDatabase"
        Me.grpCabinetTrack.Controls.Add(Me.txtCabTrkCatalog)
        Me.chkCabTrkIntegratedSecurity.Name = "chkCabTrkIntegratedSecurity"
        Me.chkCabTrkIntegratedSecurity.Location = New System.Drawing.Point(140, 82)
        Me.chkCabTrkIntegratedSecurity.AutoSize = True
        Me.chkCabTrkIntegratedSecurity.Text = "Use integrated security"
        Me.chkCabTrkIntegratedSecurity.Tag = "CabineTRACKIntegratedSecurity"
        Me.grpCabinetTrack.Controls.Add(Me.chkCabTrkIntegratedSecurity)
        Me.lblCabineTrackUserID.Name = "lblCabineTrackUserID"
        Me.lblCabineTrackUserID.Location = New System.Drawing.Point(12, 115)
        Me.lblCabineTrackUserID.AutoSize = True
        Me.lblCabineTrackUserID.Text = "User ID:"
        Me.grpCabinetTrack.Controls.Add(Me.lblCabineTrackUserID)
        Me.txtCabTrkUserID.Name = "txtCabTrkUserID"
        Me.txtCabTrkUserID.Location = New System.Drawing.Point(140, 112)
        Me.txtCabTrkUserID.Width = 250
        Me.txtCabTrkUserID.Tag = "CabineTRACKUserId"
        Me.grpCabinetTrack.Controls.Add(Me.txtCabTrkUserID)
        Me.lblCabinetTrackPassword.Name = "lblCabinetTrackPassword"
        Me.lblCabinetTrackPassword.Location = New System.Drawing.Point(12, 145)
        Me.lblCabinetTrackPassword.AutoSize = True
        Me.lblCabinetTrackPassword.Text = "Password:"
        Me.grpCabinetTrack.Controls.Add(Me.lblCabinetTrackPassword)
        Me.txtCabTrkPassword.Name = "txtCabTrkPassword"
        Me.txtCabTrkPassword.Location = New System.Drawing.Point(140, 142)
        Me.txtCabTrkPassword.Width = 250
        Me.txtCabTrkPassword.Tag = "CabineTRACKPassword"
        Me.txtCabTrkPassword.PasswordChar = "*"c
        Me.grpCabinetTrack.Controls.Add(Me.txtCabTrkPassword)
        Me.btnTestCabineTRACKConnection.Name = "btnTestCabineTRACKConnection"
        Me.btnTestCabineTRACKConnection.Location = New System.Drawing.Point(420, 22)
        Me.btnTestCabineTRACKConnection.Size = New System.Drawing.Size(130, 28)
        Me.btnTestCabineTRACKConnection.Text = "Test connection"
        Me.grpCabinetTrack.Controls.Add(Me.btnTestCabineTRACKConnection)
        Me.gbSnapShot.Name = "gbSnapShot"
        Me.gbSnapShot.Location = New System.Drawing.Point(8, 200)
        Me.gbSnapShot.Size = New System.Drawing.Size(565, 185)
        Me.gbSnapShot.Text = "Snapshot database"
        Me.tabDatabase.Controls.Add(Me.gbSnapShot)
        Me.Label10.Name = "Label10"
        Me.Label10.Location = New System.Drawing.Point(12, 25)
        Me.Label10.AutoSize = True
        Me.Label10.Text = "Server:"
        Me.gbSnapShot.Controls.Add(Me.Label10)
        Me.txtSnapShtServer.Name = "txtSnapShtServer"
        Me.txtSnapShtServer.Location = New System.Drawing.Point(140, 22)
        Me.txtSnapShtServer.Width = 250
        Me.txtSnapShtServer.Tag = "SnapShtServer"
        Me.gbSnapShot.Controls.Add(Me.txtSnapShtServer)
        Me.Label11.Name = "Label11"
        Me.Label11.Location = New System.Drawing.Point(12, 55)
        Me.Label11.AutoSize = True
        Me.Label11.Text = "Database:"
        Me.gbSnapShot.Controls.Add(Me.Label11)
        Me.txtSnapShtCatalog.Name = "txtSnapShtCatalog"
        Me.txtSnapShtCatalog.Location = New System.Drawing.Point(140, 52)
        Me.txtSnapShtCatalog.Width = 250
        Me.txtSnapShtCatalog.Tag = "SnapShtDatabase"
        Me.gbSnapShot.Controls.Add(Me.txtSnapShtCatalog)
        Me.chkSnapShtIntegratedSecurity.Name = "chkSnapShtIntegratedSecurity"
        Me.chkSnapShtIntegratedSecurity.Location = New System.Drawing.Point(140, 82)
        Me.chkSnapShtIntegratedSecurity.AutoSize = True
        Me.chkSnapShtIntegratedSecurity.Text = "Use integrated security"
        Me.chkSnapShtIntegratedSecurity.Tag = "SnapShtIntegratedSecurity"
        Me.gbSnapShot.Controls.Add(Me.chkSnapShtIntegratedSecurity)
        Me.lblSnapShtUserID.Name = "lblSnapShtUserID"
        Me.lblSnapShtUserID.Location = New System.Drawing.Point(12, 115)
        Me.lblSnapShtUserID.AutoSize = True
        Me.lblSnapShtUserID.Text = "User ID:"
        Me.gbSnapShot.Controls.Add(Me.lblSnapShtUserID)
        Me.txtSnapShtUserID.Name = "txtSnapShtUserID"
        Me.txtSnapShtUserID.Location = New System.Drawing.Point(140, 112)
        Me.txtSnapShtUserID.Width = 250
        Me.txtSnapShtUserID.Tag = "SnapShtUserId"
        Me.gbSnapShot.Controls.Add(Me.txtSnapShtUserID)
        Me.lblSnapShtPassword.Name = "lblSnapShtPassword"
        Me.lblSnapShtPassword.Location = New System.Drawing.Point(12, 145)
        Me.lblSnapShtPassword.AutoSize = True
        Me.lblSnapShtPassword.Text = "Password:"
        Me.gbSnapShot.Controls.Add(Me.lblSnapShtPassword)
        Me.txtSnapShtPassword.Name = "txtSnapShtPassword"
        Me.txtSnapShtPassword.Location = New System.Drawing.Point(140, 142)
        Me.txtSnapShtPassword.Width = 250
        Me.txtSnapShtPassword.Tag = "SnapShtPassword"
        Me.txtSnapShtPassword.PasswordChar = "*"c
        Me.gbSnapShot.Controls.Add(Me.txtSnapShtPassword)
        Me.btnSQLTest.Name = "btnSQLTest"
        Me.btnSQLTest.Location = New System.Drawing.Point(420, 22)
        Me.btnSQLTest.Size = New System.Drawing.Size(130, 28)
        Me.btnSQLTest.Text = "Test connection"
        Me.gbSnapShot.Controls.Add(Me.btnSQLTest)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Size = New System.Drawing.Size(565, 150)
        Me.GroupBox1.Text = "Administrator password"
        Me.tabSecurity.Controls.Add(Me.GroupBox1)
        Me.lblCurrentPassword.Name = "lblCurrentPassword"
        Me.lblCurrentPassword.Location = New System.Drawing.Point(12, 25)
        Me.lblCurrentPassword.AutoSize = True
        Me.lblCurrentPassword.Text = "Current password:"
        Me.GroupBox1.Controls.Add(Me.lblCurrentPassword)
        Me.txtCurrentPassword.Name = "txtCurrentPassword"
        Me.txtCurrentPassword.Location = New System.Drawing.Point(170, 22)
        Me.txtCurrentPassword.Width = 200
        Me.txtCurrentPassword.PasswordChar = "*"c
        Me.GroupBox1.Controls.Add(Me.txtCurrentPassword)
        Me.lblNewPassword1.Name = "lblNewPassword1"
        Me.lblNewPassword1.Location = New System.Drawing.Point(12, 55)
        Me.lblNewPassword1.AutoSize = True
        Me.lblNewPassword1.Text = "New password:"
        Me.GroupBox1.Controls.Add(Me.lblNewPassword1)
        Me.txtNewPassword1.Name = "txtNewPassword1"
        Me.txtNewPassword1.Location = New System.Drawing.Point(170, 52)
        Me.txtNewPassword1.Width = 200
        Me.txtNewPassword1.PasswordChar = "*"c
        Me.GroupBox1.Controls.Add(Me.txtNewPassword1)
        Me.lblNewPassword2.Name = "lblNewPassword2"
        Me.lblNewPassword2.Location = New System.Drawing.Point(12, 85)
        Me.lblNewPassword2.AutoSize = True
        Me.lblNewPassword2.Text = "Confirm new password:"
        Me.GroupBox1.Controls.Add(Me.lblNewPassword2)
        Me.txtNewPassword2.Name = "txtNewPassword2"
        Me.txtNewPassword2.Location = New System.Drawing.Point(170, 82)
        Me.txtNewPassword2.Width = 200
        Me.txtNewPassword2.PasswordChar = "*"c
        Me.GroupBox1.Controls.Add(Me.txtNewPassword2)
        Me.btnSetNewPassword.Name = "btnSetNewPassword"
        Me.btnSetNewPassword.Location = New System.Drawing.Point(400, 112)
        Me.btnSetNewPassword.Size = New System.Drawing.Size(150, 28)
        Me.btnSetNewPassword.Text = "Set new password"
        Me.GroupBox1.Controls.Add(Me.btnSetNewPassword)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Location = New System.Drawing.Point(8, 170)
        Me.GroupBox2.Size = New System.Drawing.Size(565, 150)
        Me.GroupBox2.Text = "Second password"
        Me.tabSecurity.Controls.Add(Me.GroupBox2)
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(12, 25)
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Current password:"
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.txtPassword2Current.Name = "txtPassword2Current"
        Me.txtPassword2Current.Location = New System.Drawing.Point(170, 22)
        Me.txtPassword2Current.Width = 200
        Me.txtPassword2Current.PasswordChar = "*"c
        Me.GroupBox2.Controls.Add(Me.txtPassword2Current)
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(12, 55)
        Me.Label5.AutoSize = True
        Me.Label5.Text = "New password:"
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.txtPassword2New1.Name = "txtPassword2New1"
        Me.txtPassword2New1.Location = New System.Drawing.Point(170, 52)
        Me.txtPassword2New1.Width = 200
        Me.txtPassword2New1.PasswordChar = "*"c
        Me.GroupBox2.Controls.Add(Me.txtPassword2New1)
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(12, 85)
        Me.Label6.AutoSize = True
        Me.Label6.Text = "Confirm new password:"
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.txtPassword2New2.Name = "txtPassword2New2"
        Me.txtPassword2New2.Location = New System.Drawing.Point(170, 82)
        Me.txtPassword2New2.Width = 200
        Me.txtPassword2New2.PasswordChar = "*"c
        Me.GroupBox2.Controls.Add(Me.txtPassword2New2)
        Me.btnSetNewPassword2.Name = "btnSetNewPassword2"
        Me.btnSetNewPassword2.Location = New System.Drawing.Point(400, 112)
        Me.btnSetNewPassword2.Size = New System.Drawing.Size(150, 28)
        Me.btnSetNewPassword2.Text = "Set new password"
        Me.GroupBox2.Controls.Add(Me.btnSetNewPassword2)
        Me.lblRG900SerialNumber.Name = "lblRG900SerialNumber"
        Me.lblRG900SerialNumber.Location = New System.Drawing.Point(12, 18)
        Me.lblRG900SerialNumber.AutoSize = True
        Me.lblRG900SerialNumber.Text = "Reader serial number:"
        Me.tabRG900RFID.Controls.Add(Me.lblRG900SerialNumber)
        Me.cboRG900SerialNumber.Name = "cboRG900SerialNumber"
        Me.cboRG900SerialNumber.Location = New System.Drawing.Point(190, 15)
        Me.cboRG900SerialNumber.Width = 250
        Me.cboRG900SerialNumber.Tag = "RG900_SerialNumber"
        Me.tabRG900RFID.Controls.Add(Me.cboRG900SerialNumber)
        Me.lblRG900Power.Name = "lblRG900Power"
        Me.lblRG900Power.Location = New System.Drawing.Point(12, 48)
        Me.lblRG900Power.AutoSize = True
        Me.lblRG900Power.Text = "Transmit power:"
        Me.tabRG900RFID.Controls.Add(Me.lblRG900Power)
        Me.txtRG900Power.Name = "txtRG900Power"
        Me.txtRG900Power.Location = New System.Drawing.Point(190, 45)
        Me.txtRG900Power.Width = 60
        Me.txtRG900Power.Tag = "RG900_TxPower_dBm"
        Me.tabRG900RFID.Controls.Add(Me.txtRG900Power)
        Me.lblRG900PowerUoM.Name = "lblRG900PowerUoM"
        Me.lblRG900PowerUoM.Location = New System.Drawing.Point(255, 48)
        Me.lblRG900PowerUoM.AutoSize = True
        Me.lblRG900PowerUoM.Text = "dBm"
        Me.tabRG900RFID.Controls.Add(Me.lblRG900PowerUoM)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Location = New System.Drawing.Point(190, 75)
        Me.btnTestConnection.Size = New System.Drawing.Size(130, 28)
        Me.btnTestConnection.Text = "Test reader"
        Me.tabRG900RFID.Controls.Add(Me.btnTestConnection)
        Me.lblRG900Status.Name = "lblRG900Status"
        Me.lblRG900Status.Location = New System.Drawing.Point(12, 113)
        Me.lblRG900Status.AutoSize = True
        Me.lblRG900Status.Text = ""
        Me.tabRG900RFID.Controls.Add(Me.lblRG900Status)
        Me.lblRG900Info.Name = "lblRG900Info"
        Me.lblRG900Info.Location = New System.Drawing.Point(12, 143)
        Me.lblRG900Info.AutoSize = True
        Me.lblRG900Info.Text = ""
        Me.tabRG900RFID.Controls.Add(Me.lblRG900Info)
        Me.lblShift1StartTime.Name = "lblShift1StartTime"
        Me.lblShift1StartTime.Location = New System.Drawing.Point(12, 18)
        Me.lblShift1StartTime.AutoSize = True
        Me.lblShift1StartTime.Text = "Shift 1 starts at:"
        Me.tabShifts.Controls.Add(Me.lblShift1StartTime)
        Me.dtpShift1StartTime.Name = "dtpShift1StartTime"
        Me.dtpShift1StartTime.Location = New System.Drawing.Point(190, 15)
        Me.dtpShift1StartTime.Width = 100
        Me.dtpShift1StartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpShift1StartTime.ShowUpDown = True
        Me.tabShifts.Controls.Add(Me.dtpShift1StartTime)
        Me.lblShift2StartTime.Name = "lblShift2StartTime"
        Me.lblShift2StartTime.Location = New System.Drawing.Point(12, 48)
        Me.lblShift2StartTime.AutoSize = True
        Me.lblShift2StartTime.Text = "Shift 2 starts at:"
        Me.tabShifts.Controls.Add(Me.lblShift2StartTime)
        Me.dtpShift2StartTime.Name = "dtpShift2StartTime"
        Me.dtpShift2StartTime.Location = New System.Drawing.Point(190, 45)
        Me.dtpShift2StartTime.Width = 100
        Me.dtpShift2StartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpShift2StartTime.ShowUpDown = True
        Me.tabShifts.Controls.Add(Me.dtpShift2StartTime)
        Me.lblShift3StartTime.Name = "lblShift3StartTime"
        Me.lblShift3StartTime.Location = New System.Drawing.Point(12, 78)
        Me.lblShift3StartTime.AutoSize = True
        Me.lblShift3StartTime.Text = "Shift 3 starts at:"
        Me.tabShifts.Controls.Add(Me.lblShift3StartTime)
        Me.dtpShift3StartTime.Name = "dtpShift3StartTime"
        Me.dtpShift3StartTime.Location = New System.Drawing.Point(190, 75)
        Me.dtpShift3StartTime.Width = 100
        Me.dtpShift3StartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpShift3StartTime.ShowUpDown = True
        Me.tabShifts.Controls.Add(Me.dtpShift3StartTime)
        Me.lblStationId.Name = "lblStationId"
        Me.lblStationId.Location = New System.Drawing.Point(12, 18)
        Me.lblStationId.AutoSize = True
        Me.lblStationId.Text = "Station ID:"
        Me.tabTagData.Controls.Add(Me.lblStationId)
        Me.txtStationId.Name = "txtStationId"
        Me.txtStationId.Location = New System.Drawing.Point(190, 15)
        Me.txtStationId.Width = 120
        Me.tabTagData.Controls.Add(Me.txtStationId)
        Me.lblPlantCode.Name = "lblPlantCode"
        Me.lblPlantCode.Location = New System.Drawing.Point(12, 48)
        Me.lblPlantCode.AutoSize = True
        Me.lblPlantCode.Text = "Plant code:"
        Me.tabTagData.Controls.Add(Me.lblPlantCode)
        Me.txtPlantCode.Name = "txtPlantCode"
        Me.txtPlantCode.Location = New System.Drawing.Point(190, 45)
        Me.txtPlantCode.Width = 120
        Me.tabTagData.Controls.Add(Me.txtPlantCode)
        Me.lblMfrCode.Name = "lblMfrCode"
        Me.lblMfrCode.Location = New System.Drawing.Point(12, 78)
        Me.lblMfrCode.AutoSize = True
        Me.lblMfrCode.Text = "Manufacturer code:"
        Me.tabTagData.Controls.Add(Me.lblMfrCode)
        Me.txtMfrCode.Name = "txtMfrCode"
        Me.txtMfrCode.Location = New System.Drawing.Point(190, 75)
        Me.txtMfrCode.Width = 120
        Me.tabTagData.Controls.Add(Me.txtMfrCode)
        Me.lblFilterValue.Name = "lblFilterValue"
        Me.lblFilterValue.Location = New System.Drawing.Point(12, 108)
        Me.lblFilterValue.AutoSize = True
        Me.lblFilterValue.Text = "Filter value:"
        Me.tabTagData.Controls.Add(Me.lblFilterValue)
        Me.cboFilterValue.Name = "cboFilterValue"
        Me.cboFilterValue.Location = New System.Drawing.Point(190, 105)
        Me.cboFilterValue.Width = 200
        Me.cboFilterValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabTagData.Controls.Add(Me.cboFilterValue)
        Me.chkEnableEmailNotifications.Name = "chkEnableEmailNotifications"
        Me.chkEnableEmailNotifications.Location = New System.Drawing.Point(12, 15)
        Me.chkEnableEmailNotifications.AutoSize = True
        Me.chkEnableEmailNotifications.Text = "Enable e-mail notifications"
        Me.tabEmailNotification.Controls.Add(Me.chkEnableEmailNotifications)
        Me.lblSMTPServerName.Name = "lblSMTPServerName"
        Me.lblSMTPServerName.Location = New System.Drawing.Point(12, 48)
        Me.lblSMTPServerName.AutoSize = True
        Me.lblSMTPServerName.Text = "SMTP server:"
        Me.tabEmailNotification.Controls.Add(Me.lblSMTPServerName)
        Me.txtSMTPServerName.Name = "txtSMTPServerName"
        Me.txtSMTPServerName.Location = New System.Drawing.Point(190, 45)
        Me.txtSMTPServerName.Width = 250
        Me.tabEmailNotification.Controls.Add(Me.txtSMTPServerName)
        Me.lblFromAdrs.Name = "lblFromAdrs"
        Me.lblFromAdrs.Location = New System.Drawing.Point(12, 78)
        Me.lblFromAdrs.AutoSize = True
        Me.lblFromAdrs.Text = "From:"
        Me.tabEmailNotification.Controls.Add(Me.lblFromAdrs)
        Me.txtFromAddress.Name = "txtFromAddress"
        Me.txtFromAddress.Location = New System.Drawing.Point(190, 75)
        Me.txtFromAddress.Width = 250
        Me.tabEmailNotification.Controls.Add(Me.txtFromAddress)
        Me.lblToAddress.Name = "lblToAddress"
        Me.lblToAddress.Location = New System.Drawing.Point(12, 108)
        Me.lblToAddress.AutoSize = True
        Me.lblToAddress.Text = "To:"
        Me.tabEmailNotification.Controls.Add(Me.lblToAddress)
        Me.txtToAddress.Name = "txtToAddress"
        Me.txtToAddress.Location = New System.Drawing.Point(190, 105)
        Me.txtToAddress.Width = 250
        Me.tabEmailNotification.Controls.Add(Me.txtToAddress)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Location = New System.Drawing.Point(12, 138)
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Text = "Subject:"
        Me.tabEmailNotification.Controls.Add(Me.lblSubject)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Location = New System.Drawing.Point(190, 135)
        Me.txtSubject.Width = 350
        Me.tabEmailNotification.Controls.Add(Me.txtSubject)
        Me.btnSendTestEmail.Name = "btnSendTestEmail"
        Me.btnSendTestEmail.Location = New System.Drawing.Point(190, 165)
        Me.btnSendTestEmail.Size = New System.Drawing.Size(130, 28)
        Me.btnSendTestEmail.Text = "Send test e-mail"
        Me.tabEmailNotification.Controls.Add(Me.btnSendTestEmail)
        Me.errProvider.ContainerControl = Me
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(760, 520)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmOptions"
        Me.Text = "Options"
        Me.ResumeLayout(False)
    End Sub

End Class
