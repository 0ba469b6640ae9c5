' Starts and stops the RFID verification form's hardware and service connections. On load, the
' handler reads settings and opens the database. It then connects the scanner, starts a core
' client and an RFID reader whose events go to this form's handlers, and sets up table adapters,
' logging and timers. It asks for an employee badge last, and any exception skips the remaining
' steps and is only logged. On close, a master row that is not yet stored is saved offline, then
' the scanner, reader and core client are released in that order.
Imports NorthernApex
Imports NorthernApex.Zebra.BarcodeEngine
Imports NorthernApex.CabineTRACK.CWS.Comm
Imports NorthernApex.RFID
Imports NorthernApex.RFID.ThingMagic
Imports App.Singletons

Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

#Region "Form Load"

    ''' <summary>
    ''' Settings are read before the database and every configuration value is used. Handlers are
    ''' attached before each Startup call so early status events reach this form.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Globals.ReadSettings()
            Globals.InitializeDatabase()

            '-- Load Core Connection
            _hostAddress = Net.Dns.GetHostName()

            ' -- Load all scanners
            ConnectScanner()

            ' The host label's Tag holds a format string that the endpoint name fills. The
            ' disconnected icon stays until the core client reports a connection.
            If Not DataAdapterFunctions.IsBlank(App.Configuration.CoreEndPointName) Then
                tsslHostControl.Text = String.Format(tsslHostControl.Tag.ToString(), App.Configuration.CoreEndPointName)
                tsslHostControl.Image = My.Resources.CoreDisconnected__Small_
            End If

            ' The client is built and started even when the endpoint name is blank; only the label
            ' update above is skipped.
            _coreClient = New CoreClientControl(App.Configuration.CoreEndPointName, Globals.GetSecondaryConnectionString(), _hostAddress)
            AddHandler _coreClient.ConnectionStatusChanged, AddressOf HandleConnectionStatusChanged

            '-- Start Core Comm
            _coreClient.Startup()

            '-- Load Table Adapters
            _masterTableAdapter = New dsCWSSnapshotTableAdapters.RunVerifyMasterTableAdapter
            _detailTableAdapter = New dsCWSSnapshotTableAdapters.RunVerifyDetailTableAdapter

            ' Both adapters keep their default connection string unless a snapshot server is
            ' configured. In that case both are pointed at the primary connection.
            If Not DataAdapterFunctions.IsBlank(App.Configuration.SnapShtServer) Then
                _masterTableAdapter.Connection.ConnectionString = Globals.GetPrimaryConnectionString()
                _detailTableAdapter.Connection.ConnectionString = Globals.GetPrimaryConnectionString()
            End If

            ' -- Setup New SQL Connection
            Globals.GetConnection(Globals.GetPrimaryConnectionString())

            '-- Load Launch Window Size 
            RestoreWindowState()
            App.Configuration.WindowState = CType(EmbeddedResourceReader.ReadInt32(18808), FormWindowState)

            'Setup Misc. Form Capabilities/Object
            WinFormsAppHost.ApplyFormDefaults(Me)

            '-- Set Initial Logging Type
            Globals.SetupLogging()
            ' Live mode and non-live mode take their log levels from different embedded values.
            If App.Configuration.LiveMode Then
                Logger.SetLoggingLevel(Logger.GetLevel(CType(EmbeddedResourceReader.ReadInt32(18812), Logger.LogLevel)))
            Else
                Logger.SetLoggingLevel(Logger.GetLevel(CType(EmbeddedResourceReader.ReadInt32(18816), Logger.LogLevel)))
            End If

            '-- Log In Message
            Logger.WriteToLog(CType(EmbeddedResourceReader.ReadInt32(18820), Logger.LogLevel), CompressedStringTable.ReadString(44779), My.Application.Info.Version.Major.ToString & CompressedStringTable.ReadString(44804) & My.Application.Info.Version.Minor.ToString & CompressedStringTable.ReadString(44804) & My.Application.Info.Version.Build.ToString)
            Logger.WriteToLog(CType(EmbeddedResourceReader.ReadInt32(18856), Logger.LogLevel), CompressedStringTable.ReadString(44807), If(App.Configuration.LiveMode, CompressedStringTable.ReadString(44863), CompressedStringTable.ReadString(44846)))
            ' The version label reuses the format string of the startup log message, filled with
            ' the full version text.
            tsslVersion.Text = String.Format(CompressedStringTable.ReadString(44779), My.Application.Info.Version.ToString)
            UpdateStatusDisplay()

            '-- Setup Mode
            _runMode = CType(EmbeddedResourceReader.ReadInt32(18868), RunModes)

            ' Timer.Interval must be at least 1, so a zero InactiveTimer_Minutes setting throws here. An
            ' overflowing product also throws. Either way the handler jumps to the Catch and the
            ' remaining startup steps never run.
            tmrResetList.Interval = App.Configuration.InactiveTimer_Minutes * EmbeddedResourceReader.ReadInt32(18872) * EmbeddedResourceReader.ReadInt32(18876)
            ' The display interval is the configured seconds times an embedded factor, so a zero
            ' or overflowing result throws as described above.
            tmrResultDisplay.Interval = App.Configuration.AndonTimer_Seconds * EmbeddedResourceReader.ReadInt32(18880)
            tmrResultDisplay.Enabled = EmbeddedResourceReader.ReadInt32(18884) <> 0

            ' -- create variable for reader
            _readerControl = New M5eControl

            ' On close these four handlers are removed only if the reader is still connected at
            ' that moment.
            AddHandler _readerControl.ConnectionStatusChanged, AddressOf OnConnectionStatusChanged
            AddHandler _readerControl.ReaderInformationChange, AddressOf OnReaderInformationChanged
            AddHandler _readerControl.StatusChange, AddressOf OnReaderStatusChanged
            AddHandler _readerControl.RFIDTagsRead, AddressOf OnRfidTagsRead

            _readerControl.UseDebugMode = App.Configuration.VerboseLoggingEnabled
            ' The configured antenna setting is cast directly to the reader's Antennas
            ' enumeration, with no range check.
            _readerControl.Antenna = CType(App.Configuration.RG900_Antenna, NorthernApex.RFID.ThingMagic.Antennas)
            _readerControl.AutoStartAntenna = App.Configuration.AutoStartAntenna

            _readerControl.Startup()

            ' -- setup Tag Manager for Verification
            _tagManager = New RFIDTagManager(EmbeddedResourceReader.ReadInt32(18888))

            ' Called only after the reader and tag manager exist, so control states are set with
            ' both objects in place.
            UpdateControlStates()

            ' A badge is requested only when no employee number is already held globally.
            If DataAdapterFunctions.IsBlank(Globals.mEmployeeNbr) Then
                ReadEmployeeBadge()
            End If

            ' The reset timer is enabled as the last step, so it cannot fire during startup. If an
            ' earlier step throws, this line is never reached.
            tmrResetList.Enabled = EmbeddedResourceReader.ReadInt32(18892) <> 0
        Catch ex As Exception
            ' The form stays open after a failure, keeping whatever was set up before the
            ' exception.
            Logger.WriteErrorToLog(CType(EmbeddedResourceReader.ReadInt32(18896), Logger.LogLevel), CompressedStringTable.ReadString(44878), Me.Name, ex.Message)
        End Try
    End Sub

    Private Sub HandleStartupLog(sender As Object, e As EventArgs)
        My.Application.DoEvents()
    End Sub

#End Region

#Region "Form Close"

    ''' <summary>
    ''' Each resource is guarded by its own null or connection check, so a partly failed load can
    ''' still close. A single exception here skips every later release step.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If _currentMasterRow IsNot Nothing Then
                If Not DataAdapterFunctions.IsBlank(_currentMasterRow.R1RN11) Then
                    ' The offline save runs only when the lookup finds zero master records for the
                    ' trimmed R1RN11 value, so a run that is already stored is not written again.
                    If CWSSnapshotFunctions.RunVerifyMaster_GetRecordCount(Trim(_currentMasterRow.R1RN11), CompressedStringTable.ReadString(36832), EmbeddedResourceReader.ReadInt32(18912) <> 0) = 0 Then
                        SaveVerificationOffline()
                    End If
                End If
            End If

            ' The scanner is closed and disposed only while it is connected.
            If _scannerConnected Then
                ' The scanner is closed through the engine before the engine is disposed. Both
                ' references are then cleared, so later code sees no scanner.
                _barcodeEngine.CloseScanner(_scanner.ScannerID)
                _barcodeEngine.Dispose()
                UnsubscribeScannerEvents()
                _barcodeEngine = Nothing
                _scanner = Nothing
            End If

            If _readerControl IsNot Nothing Then
                ' A reader that is not connected is neither shut down nor unhooked, and the core
                ' client check below follows the same rule.
                If _readerControl.IsConnected Then
                    _readerControl.Shutdown(EmbeddedResourceReader.ReadInt32(18916))
                    RemoveHandler _readerControl.ConnectionStatusChanged, AddressOf OnConnectionStatusChanged
                    RemoveHandler _readerControl.ReaderInformationChange, AddressOf OnReaderInformationChanged
                    RemoveHandler _readerControl.StatusChange, AddressOf OnReaderStatusChanged
                    RemoveHandler _readerControl.RFIDTagsRead, AddressOf OnRfidTagsRead
                End If
            End If

            If _coreClient IsNot Nothing Then
                If _coreClient.IsConnected Then
                    '-- Shutdown Core Client
                    _coreClient.Shutdown(EmbeddedResourceReader.ReadInt32(18920))
                    RemoveHandler _coreClient.ConnectionStatusChanged, AddressOf HandleConnectionStatusChanged
                End If
            End If

        Catch ex As Exception
            Logger.WriteErrorToLog(CType(EmbeddedResourceReader.ReadInt32(18924), Logger.LogLevel), CompressedStringTable.ReadString(44965), Me.Name, ex.Message)
        End Try
    End Sub

#End Region

#Region "Core Communication"

    Private Sub HandleConnectionStatusChanged(ByVal sender As Object, ByVal status As Boolean)
        Try
            ' Status events can arrive on a worker thread. BeginInvoke queues the same call on the
            ' UI thread without blocking the sender, and that queued call then takes one of the
            ' icon branches.
            If InvokeRequired Then
                BeginInvoke(New CoreClientControl.ConnectionStatusChangedDelegate(AddressOf HandleConnectionStatusChanged), sender, status)
            ElseIf status Then
                tsslHostControl.Image = My.Resources.Core__Small_
            Else
                tsslHostControl.Image = My.Resources.CoreDisconnected__Small_
            End If
        Catch ex As Exception
            Logger.WriteErrorToLog(CType(EmbeddedResourceReader.ReadInt32(18952), Logger.LogLevel), CompressedStringTable.ReadString(45066), Me.Name, ex.Message)
        End Try
    End Sub 'HandleConnectionStatusChanged

#End Region

#Region "Form Level Objects"

#End Region

#Region "RFID"

#End Region

#Region "Barcode"

#End Region

End Class
