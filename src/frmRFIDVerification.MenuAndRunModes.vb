' Menu handlers and run-mode dispatch for the RFID verification form. The administration handler
' asks for a password, records several settings, and shows the options dialog. It then compares
' the settings and, where they changed, rebuilds the core client, restarts the reader, and adjusts
' the logging timer. The heartbeat timer and Run button both go through DispatchRunMode, which
' picks a routine from _runMode. Connection changes from the reader may arrive off the UI thread
' and are passed onto it before any control is touched.
Imports NorthernApex
Imports NorthernApex.CabineTRACK.AWC
Imports NorthernApex.Zebra.BarcodeEngine
Imports NorthernApex.CabineTRACK.CWS.Comm
Imports NorthernApex.RFID.ThingMagic
Imports NorthernApex.RFID.EPCglobal
Imports Westwind.Utilities

Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

    ' Fields

    Private Sub ShowDropDownMenu(sender As Object, e As EventArgs) Handles btnMenu.Click
        ' The menu is anchored at the centre of the logo, using integer division, and opens
        ' downward and to the left of that point.
        Me.cmsMenu.Show(Me.CabineTrackLogo.PointToScreen(New Point(Me.CabineTrackLogo.Width \ 2, Me.CabineTrackLogo.Height \ 2)), ToolStripDropDownDirection.BelowLeft)
    End Sub

    ''' <summary>
    ''' Bound to both the Options menu item and the Administration button, so both go through the
    ''' same password check and change detection.
    ''' </summary>
    Private Sub ApplyConfiguration(sender As Object, e As EventArgs) Handles mnuOptions.Click, cmdAdministration.Click
        Try
            ' A rejected password leaves every setting and connection untouched.
            If Not PromptPassword(App.Configuration.AdministratorPassword) Then Return

            ' These values are captured before the dialog opens so the comparisons after
            ' ShowDialog can tell what the user changed.
            Dim secondaryConnectionString As String = Globals.GetSecondaryConnectionString()
            Dim primaryConnectionString As String = Globals.GetPrimaryConnectionString()
            Dim nearZoneTransitionFrequency As String = App.Configuration.RFIDNearZoneTransitionFrequency
            Dim farZoneTransitionFrequency As String = App.Configuration.RFIDFarZoneTransitionFrequency
            Dim loggingInterval As Integer = App.Configuration.InputLevelLoggingInterval
            ' The dialog receives the reader control and a flag that is True whenever a run mode
            ' other than Idle is active.
            Using theFrmOptions As New frmOptions(_readerControl, _runMode <> RunModes.Idle)
                Dim previousDisplayMode As Boolean = App.Configuration.UseAlternateToolUI
                theFrmOptions.ShowDialog()

                ' Switching between simple and advanced mode reapplies the application mode and
                ' re-renders the log at Debug level for the alternate UI, or Info level otherwise.
                If previousDisplayMode <> App.Configuration.UseAlternateToolUI Then
                    SetApplicationMode()

                    If App.Configuration.UseAlternateToolUI Then
                        RenderLoggerEvents(ToLogFilter(Logger.LogLevel.Debug))
                    Else
                        RenderLoggerEvents(ToLogFilter(Logger.LogLevel.Info))
                    End If

                    Const fmt As String = "Tool user experience mode (simple / advanced) change detected; restarting application; UseAlternateToolUI: {0}"
                    Logger.Log(Logger.LogLevel.Info, fmt, If(App.Configuration.UseAlternateToolUI, "TRUE", "FALSE"))
                End If

                ' Or evaluates all three comparisons. A change to either zone frequency or the
                ' secondary connection string stops any running core client, waiting up to 5000
                ' ms, and replaces it.
                If App.Configuration.RFIDNearZoneTransitionFrequency <> nearZoneTransitionFrequency Or Globals.GetSecondaryConnectionString() <> secondaryConnectionString Or App.Configuration.RFIDFarZoneTransitionFrequency <> farZoneTransitionFrequency Then
                    _hostAddress = Globals.GetHostAddress()
                    If _coreClient IsNot Nothing Then
                        If _coreClient.IsRunning Then
                            _coreClient.StopClient(True, True, True)
                            _coreClient.WaitForStop(5000)
                        End If
                    End If
                    _coreClient = Nothing
                    ' The new client is built from the current secondary connection string and the
                    ' refreshed host address.
                    _coreClient = New CoreClientControl(App.Configuration.CoreEndPointName, Globals.GetSecondaryConnectionString(), _hostAddress)
                    _coreClient.Start()
                End If

                ' A running reader that is disconnected or on a different port is stopped and
                ' given up to 5 seconds to end. If it is still running after that, the port change
                ' below is not applied.
                If _readerControl.IsRunning Then
                    If Not IsReaderConnected OrElse _readerControl.SerialNumber <> App.Configuration.RG900_SerialNumber Then
                        _readerControl.Shutdown(5000)
                    End If
                End If

                ' This branch covers a reader that was never running as well as one shut down
                ' above; only then are the new serial number and a start applied.
                If Not _readerControl.IsRunning Then
                    _readerControl.SerialNumber = App.Configuration.RG900_SerialNumber
                    _readerControl.Start()
                End If

                ' The antenna setting is applied whether or not the reader was restarted.
                _readerControl.Antenna = App.Configuration.RG900_Antenna

                If loggingInterval <> App.Configuration.InputLevelLoggingInterval Then
                    ' The setting is in seconds; for example, 30 becomes a 30000 ms timer
                    ' interval.
                    Me.tmrConnectionStatusLogger.Interval = App.Configuration.InputLevelLoggingInterval * 1000
                End If
            End Using

        Catch ex As Exception
            ' Exceptions are logged as warnings and not rethrown, so changes made before the
            ' failure remain in effect.
            Logger.Log(Logger.LogLevel.Warn, "Failed to handle administration button click event on {0}; {1}", Me.Name, ex.Message)
        End Try
    End Sub

    Private Sub ShowOpenRuns(sender As Object, e As EventArgs) Handles mnuOpenRuns.Click
        Try
            Using selectFrom As New frmOpenRuns
                selectFrom.ShowDialog()
            End Using
        Catch ex As Exception
            Logger.Log(Logger.LogLevel.Error, "Failed to handle open runs button click event; {0}; {1}", Me.Name, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause; all it does is make sure the form is positioned on screen.
    ''' </summary>
    Private Sub ShowHelp(sender As Object, e As EventArgs)
        WindowUtils.EnsureOnScreen(Me)
    End Sub

    ''' <summary>
    ''' Runs on every heartbeat tick and on each Run click, and does nothing while the reader is
    ''' disconnected.
    ''' </summary>
    Private Sub DispatchRunMode(sender As Object, e As EventArgs) Handles heartbeatTimer.Tick, btnRun.Click
        Try
            If Not IsReaderConnected Then Return

            Select Case _runMode

                Case RunModes.Idle
                    RunIdle()

                Case RunModes.TagInitialization
                    ' Tag initialization is delegated to the user control on each dispatch.
                    Me.ucTagInitialization.ProcessTags(True)

                Case RunModes.ReadTags
                    RunReadTags()

            End Select

        Catch ex As Exception
            Logger.Log(Logger.LogLevel.Error, "Failed to handle heartbeat tick on {0}; exception: {1}", Me.Name, ex.Message)
        End Try
    End Sub

    Private Sub RunIdle()
        Try

            ' Skip if not idle (processing events).
            If _runMode <> RunModes.Idle Then Return

            ' Reasserts Idle, restarts the heartbeat at 500 ms, stops any tag read waiting up to
            ' 1000 ms, and re-enables administration.
            SetRunMode(RunModes.Idle)
            Me.heartbeatTimer.Interval = 500
            Me.heartbeatTimer.Enabled = True
            Me.btnToggleRunStatus.Enabled = True
            _readerControl.StopReadTagWithWait(1000)
            Me.cmdAdministration.Enabled = True

        Catch ex As Exception
            Logger.Log(Logger.LogLevel.Warn, "Failed idle tag input check on {0}; {1}", Me.Name, ex.Message)
        End Try
    End Sub

    Private Sub RunReadTags()

        Try

            ' These button states are set before the mode check, so administration is disabled
            ' even when the call returns early.
            Me.cmdAdministration.Enabled = False
            Me.btnToggleRunStatus.Enabled = True

            ' Skip if not reading tags.
            If _runMode <> RunModes.ReadTags Then Return

            ' The heartbeat is turned off so that ticks stop dispatching while the reader is
            ' reading tags.
            Me.heartbeatTimer.Enabled = False
            _readerControl.StartReadTag(1000)
            Me.lblConnectionStatus.BackColor = Color.LimeGreen
            Me.lblConnectionStatus.ForeColor = Color.Black

            ' Display special mode header.
            CabineImageHeadingTextBox.TextContent = "Tag Read Verification"

            ' The form is put back into the Idle run mode once the read has been started.
            SetRunMode(RunModes.Idle)

        Catch ex As Exception
            Logger.Log(Logger.LogLevel.Warn, "Failed tag read test access of serial reader port on {0}; {1}", Me.Name, ex.Message)
        End Try

    End Sub

    Private Sub OnConnectionStatusChanged(connected As Boolean)
        Try
            ' Reader callbacks can come from another thread; BeginInvoke queues this same method
            ' on the UI thread without blocking the caller.
            If Me.InvokeRequired Then
                Me.BeginInvoke(New M5eControl.ConnectionStatusChangedDelegate(AddressOf OnConnectionStatusChanged), New Object() {connected})
            Else
                UpdateControlStates()
                UpdateStatusDisplay()
                UpdateButtonText()
                ' The display defaults to Stopped in red and switches to Idle in green only when
                ' connected is True.
                Dim state As M5eControl.CtrlState = M5eControl.CtrlState.Stopped
                Me.lblConnectionStatus.BackColor = Color.Red
                Me.lblConnectionStatus.ForeColor = Color.White
                If connected Then
                    state = M5eControl.CtrlState.Idle
                    Me.lblConnectionStatus.BackColor = Color.LimeGreen
                    Me.lblConnectionStatus.ForeColor = Color.Black
                End If
                ShowReaderState(state)
            End If
        Catch ex As Exception
            Logger.Log(Logger.LogLevel.Warn, "Failed to handle reader connection status change on {0}; {1}", Me.Name, ex.Message)
        End Try
    End Sub

End Class
