' Handles events from an RFID reader and a barcode scanner for the verification form. Each handler
' may be called off the UI thread, so it re-posts itself to the form with BeginInvoke and does its
' work only on the second, UI-thread call. The RFID handlers update the reader state label and
' pass read tags to VerifyTags according to _runMode. The scanner handlers keep _scannerConnected
' and redraw the status strip from _barcodeEngine. Any exception is logged as a warning and not
' rethrown.
Imports NorthernApex

Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' When called off the UI thread, this queues a call to itself with the same arguments, and
    ''' that later call takes the Else branch into ShowReaderState.
    ''' </summary>
    Private Sub OnReaderStatusChanged(reader As M5eControl, state As M5eControl.CtrlState)

        Try

            If InvokeRequired Then
                ' BeginInvoke returns without waiting, so the reader's thread is not held up while
                ' the form processes the change.
                BeginInvoke(New M5eControl.StatusChangeDelegate(AddressOf OnReaderStatusChanged), New Object() {reader, state})
            Else
                ShowReaderState(state)
            End If

        Catch ex As System.Exception
            ' The exception is logged and swallowed, so a failure here never propagates back to
            ' the code that raised the event.
            Logger.AddLog(Logger.LogLevel.Warning, "{0} Failed. {1}", NorthernApex.BOC.GetLogPrefix(Me), ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the label for each listed state, and only Idle also enables Start. This method never
    ''' disables Start, and a state not listed leaves the label unchanged.
    ''' </summary>
    Private Sub ShowReaderState(state As M5eControl.CtrlState)

        Try

            Select Case state
                Case M5eControl.CtrlState.Idle
                    Me.lblReaderState.Text = "Idle"
                    Me.btnStart.Enabled = True
                Case M5eControl.CtrlState.Faulted
                    Me.lblReaderState.Text = "Faulted"
                Case M5eControl.CtrlState.Stopped
                    Me.lblReaderState.Text = "Stopped"
                Case M5eControl.CtrlState.ReadingTag
                    Me.lblReaderState.Text = "Reading Tag"
            End Select

        Catch ex As System.Exception
            Logger.AddLog(Logger.LogLevel.Warning, "{0} Failed. {1}", NorthernApex.BOC.GetLogPrefix(Me), ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same marshaling pattern as OnReaderStatusChanged, but the UI-thread call does
    ''' nothing with info.
    ''' </summary>
    Private Sub OnReaderInformationChanged(reader As M5eControl, info As NorthernApex.RFID.ThingMagic.ReaderInformation)

        Try

            If InvokeRequired Then
                BeginInvoke(New M5eControl.ReaderInformationChangeDelegate(AddressOf OnReaderInformationChanged), New Object() {reader, info})
            End If

        Catch ex As System.Exception
            Logger.AddLog(Logger.LogLevel.Warning, "{0} Failed. {1}", NorthernApex.BOC.GetLogPrefix(Me), ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Read tags are acted on only in Verify mode. Idle returns at once, and any other run mode
    ''' falls through the Select with no action.
    ''' </summary>
    Private Sub OnRfidTagsRead(reader As M5eControl, tags As List(Of NorthernApex.RFID.ThingMagic.C1G2.RFIDTag))

        Try

            If InvokeRequired Then
                BeginInvoke(New M5eControl.RFIDTagsReadDelegate(AddressOf OnRfidTagsRead), New Object() {reader, tags})
            Else
                Select Case _runMode
                    Case RunModes.Idle
                        Return
                    Case RunModes.Verify
                        VerifyTags(tags)
                End Select
            End If

        Catch ex As System.Exception
            Logger.AddLog(Logger.LogLevel.Warning, "{0} Failed. {1}", NorthernApex.BOC.GetLogPrefix(Me), ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Marshals to the UI thread like the reader handlers, then stores the new connection flag and
    ''' refreshes control states and the scanner label.
    ''' </summary>
    Private Sub OnScannerConnectionChanged(scanner As NorthernApex.Zebra.BarcodeEngine.scanner, blConnected As Boolean)

        Try

            If InvokeRequired Then
                BeginInvoke(New NorthernApex.Zebra.BarcodeEngine.BarcodeEngine.ScannerConnectionChangeDelegate(AddressOf OnScannerConnectionChanged), New Object() {scanner, blConnected})
            Else
                ' Scanner Change
                _scannerConnected = blConnected

                _barcodeEngine.IsScannerConnected(_scanner.ScannerID)

                ' RefreshScannerStatus reads _scannerConnected, so it must be set before this call.
                Me.UpdateControlStates()

                Me.RefreshScannerStatus()
            End If

        Catch ex As System.Exception
            Logger.AddLog(Logger.LogLevel.Warning, "{0} Failed. {1}", NorthernApex.BOC.GetLogPrefix(Me), ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only the first entry in Scanners is shown. For example, with two scanners listed and
    ''' _scannerConnected True, the label reads "Scanner: " plus the first scanner's text, in black
    ''' on lime green.
    ''' </summary>
    Private Sub RefreshScannerStatus()

        Try

            Dim blConnected As Boolean = False
            Dim sScanner As String = "None"

            ' With no engine or no listed scanners, the label shows "Scanner: None" in red
            ' whatever _scannerConnected holds.
            If _barcodeEngine IsNot Nothing Then
                If _barcodeEngine.Scanners.Count > 0 Then
                    blConnected = _scannerConnected
                    sScanner = _barcodeEngine.Scanners(0).ToString()
                End If
            End If

            Me.tsslBCScanner.Text = "Scanner: " & sScanner
            ' Connected shows black on lime green, and anything else shows white on red.
            Me.tsslBCScanner.BackColor = If(blConnected, Color.LimeGreen, Color.Red)
            Me.tsslBCScanner.ForeColor = If(blConnected, Color.Black, Color.White)

        Catch ex As System.Exception
            Logger.AddLog(Logger.LogLevel.Warning, "{0} Failed. {1}", NorthernApex.BOC.GetLogPrefix(Me), ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Scan data is acted on only while _runMode is WaitingForRunNbr. In any other mode, the event
    ''' is ignored once it reaches the UI thread.
    ''' </summary>
    Private Sub OnBarcodeRead(scanner As NorthernApex.Zebra.BarcodeEngine.scanner, ByVal scanData As NorthernApex.Zebra.BarcodeEngine.BarcodeScanData)

        Try

            If InvokeRequired Then
                BeginInvoke(New NorthernApex.Zebra.BarcodeEngine.BarcodeEngine.BarcodeReadDelegate(AddressOf OnBarcodeRead), New Object() {scanner, scanData})
            ElseIf _runMode = RunModes.WaitingForRunNbr Then
                For Each frm As System.Windows.Forms.Form In My.Application.OpenForms
                Next
            End If

        Catch ex As System.Exception
            Logger.AddLog(Logger.LogLevel.Warning, "{0} Failed. {1}", NorthernApex.BOC.GetLogPrefix(Me), ex.Message)
        End Try

    End Sub

End Class
