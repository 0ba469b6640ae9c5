' Reads either an employee badge number or a run number, chosen by RequestType, from a text box
' that a barcode scanner or the keyboard fills. Each activation reconnects the scanner engine,
' switches its external input to keyboard host mode and starts hands-free scanning, then sets the
' prompt, colour and masking for the request. Scanner events are moved onto the UI thread and,
' while ReadBadgeResult is a waiting state, copy the scan into the text box and click OK. OK hands
' a run number back through mRunNbr, or a validated badge through Globals.mEmployeeNbr, then
' closes the form. Closing stops the scan and disconnects.
Imports NorthernApex.Logger
Imports NorthernApex
Imports NorthernApex.Zebra.BarcodeEngine

Public Class frmReadBadge
    Dim _BadgeScanner As NorthernApex.Zebra.BarcodeEngine.BarcodeEngine
    Dim _MiscScanner As NorthernApex.Zebra.BarcodeEngine.scanner
    Dim _hostMode As NorthernApex.Zebra.BarcodeEngine.USBHostMode
    Dim _BarcodeScannerConnected As Boolean = False
    ''' <summary>
    ''' Acts as the scan state machine: barcode events are applied only while this is WaitingForID
    ''' or WaitingForRunNbr, and OK and Cancel set the final value the caller can read after the
    ''' form closes.
    ''' </summary>
    Public ReadBadgeResult As ReadBadgeStatus
    Public mParentForm As frmRFIDVerification
    Private _strRequestType As String
    ''' <summary>
    ''' Result of an IDU_GETRUN request; Activated clears it, OK fills it with the trimmed text, and
    ''' Cancel empties it again.
    ''' </summary>
    Public mRunNbr As String = String.Empty
    Public Enum ReadBadgeStatus
        WaitingForID
        ReceivedID
        EmployeeLoggedIn
        EmployeeLogInFailed
        AdministratorBadge
        Cancelled
        WaitingForRunNbr
        ReceivedRunNbr
    End Enum

    ''' <summary>
    ''' Stored trimmed, so " IDU_GETRUN " still matches the exact comparisons below; any value other
    ''' than IDU_GETRUN or IDU_LOGON is handled as a badge request with Cancel enabled.
    ''' </summary>
    Public Property RequestType() As String
        Get
            Return _strRequestType
        End Get
        Set(ByVal value As String)
            _strRequestType = Trim(value)
        End Set
    End Property

    Public Property BCScanner() As BarcodeEngine
        Get
            Return _BadgeScanner
        End Get
        Set(ByVal value As BarcodeEngine)
            _BadgeScanner = value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every activation, not just the first, so the scanner is reconnected and the prompt
    ''' reset each time the form comes to the front.
    ''' </summary>
    Private Sub frmReadBadge_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            Me._BarcodeScannerConnected = False

            ReconnectScanner()
            Me.txtBadgeNumber.PasswordChar = Chr(0)
            Me.pnlInner.BackColor = Color.SteelBlue

            ' Run numbers are shown unmasked on a goldenrod panel; every other request masks the
            ' text with asterisks on a steel blue panel.
            If _strRequestType = "IDU_GETRUN" Then
                Me.lblMessage.Text = "Scan Run ..."
                Me.txtBadgeNumber.PasswordChar = Chr(0)
                mRunNbr = ""
                Me.pnlInner.BackColor = Color.DarkGoldenrod
            Else
                Me.txtBadgeNumber.PasswordChar = "*"c
                Me.pnlInner.BackColor = Color.SteelBlue
                ' For a logon request Cancel is disabled, so the form can only be left through a
                ' successful OK.
                If _strRequestType = "IDU_LOGON" Then
                    Me.btnCancel.Enabled = False
                Else
                    Me.btnCancel.Enabled = True
                End If
            End If
        Catch ex As Exception
            Log(LogLevel.Error, "Error activating ReadBadge Form", Me.Name, NorthernApex.GetError(ex))
        Finally
            ' Focus is restored even when setup throws; if the box already holds the text
            ' BadgeInput, OK is run straight away.
            Me.txtBadgeNumber.Focus()
            If Trim(Me.txtBadgeNumber.Text) = "BadgeInput" Then
                btnOK_Click(Nothing, Nothing)
            End If
        End Try
    End Sub

    Private Sub ReconnectScanner()
        Try
            ' Each call replaces _BadgeScanner with a fresh connection, and the handlers are
            ' attached to that new instance. A connection an earlier activation kept is dropped
            ' first.
            If _MiscScanner IsNot Nothing Then
                UnregisterEventHandlers()
                _BadgeScanner.Disconnect()
            End If
            _BadgeScanner = ConnectBCScanner()
            RegisterEventHandlers()

            ' Called before ExternalInputs is read, so the count below reflects the scanner that
            ' was just connected.
            _BadgeScanner.ExternalInputCount()

            ' Scans from this input arrive as keystrokes in keyboard host mode; if no input is
            ' found, the fresh connection is dropped again and only manual entry works.
            If _BadgeScanner.ExternalInputs.Count >= 1 Then
                _MiscScanner = _BadgeScanner.ExternalInputs(1)
                _hostMode = USBHostMode.KeyboardInput
                _BadgeScanner.SwitchHostMode(_MiscScanner.ScannerID, _hostMode, True, True)
                _BadgeScanner.StartHandsFreeScan(_MiscScanner.ScannerID)
            Else
                UnregisterEventHandlers()
                _BadgeScanner.Disconnect()
            End If
        Catch ex As Exception
            Log(LogLevel.Error, "Error activating ReadBadge Form", Me.Name, NorthernApex.GetError(ex))
        End Try

    End Sub

    Private Sub RegisterEventHandlers()
        AddHandler _BadgeScanner.ScannerConnectionChange, AddressOf evScanner_evScannerConnectionChange
        AddHandler _BadgeScanner.BarcodeRead, AddressOf evScanner_evBarcodeRead
    End Sub

    Private Sub UnregisterEventHandlers()
        RemoveHandler _BadgeScanner.ScannerConnectionChange, AddressOf evScanner_evScannerConnectionChange
        RemoveHandler _BadgeScanner.BarcodeRead, AddressOf evScanner_evBarcodeRead
    End Sub

    Private Sub evScanner_evScannerConnectionChange(ByVal iSender As NorthernApex.Zebra.BarcodeEngine.scanner, ByVal connected As Boolean)
        ' Connection events can come from a non-UI thread, so the handler re-posts itself with
        ' BeginInvoke and only touches form state on the UI thread.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New BarcodeEngine.ScannerConnectionChangeDelegate(AddressOf evScanner_evScannerConnectionChange), iSender, connected)
        Else
            Me._BarcodeScannerConnected = connected
            If connected Then
                If _BadgeScanner IsNot Nothing Then
                    If _BadgeScanner.ExternalInputs.Count > 0 Then
                        _BadgeScanner.StartHandsFreeScan(1)
                    End If
                End If
                ' A new connection re-arms badge reading, so the next scan is accepted even after
                ' an earlier failure.
                Me.ReadBadgeResult = ReadBadgeStatus.WaitingForID
            End If
        End If
    End Sub


    Private Sub evScanner_evBarcodeRead(ByVal iSender As NorthernApex.Zebra.BarcodeEngine.scanner, ByVal data As NorthernApex.Zebra.BarcodeEngine.BarcodeScanData)
        Try
            If Me.InvokeRequired Then
                Me.BeginInvoke(New BarcodeEngine.BarcodeReadDelegate(AddressOf evScanner_evBarcodeRead), iSender, data)
            ElseIf Me.ReadBadgeResult = ReadBadgeStatus.WaitingForID Then
                Me.ReadBadgeResult = ReadBadgeStatus.ReceivedID
                Me.txtBadgeNumber.Text = data.ToString
                Me.btnOK.PerformClick()
            ElseIf Me.ReadBadgeResult = ReadBadgeStatus.WaitingForRunNbr Then
                Me.ReadBadgeResult = ReadBadgeStatus.ReceivedRunNbr
                Me.txtBadgeNumber.Text = data.ToString
                Me.btnOK.PerformClick()
            End If
        Catch ex As Exception
            Log(LogLevel.Error, "Error Reading Scanner Data", Me.Name, NorthernApex.GetError(ex))
        End Try
    End Sub

    ''' <summary>
    ''' The argument is untyped and converted with CStr; the function always returns True.
    ''' </summary>
    Public Function SetLabelText(ByVal strText) As Boolean
        Me.lblMessage.Text = CStr(strText)
        Return True
    End Function


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ReadBadgeResult = ReadBadgeStatus.Cancelled
            Me.txtBadgeNumber.Text = ""

            ' Cancel clears only the global that matches the request type, and the form closes
            ' even if clearing throws.
            If _strRequestType = "IDU_GETRUN" Then
                Globals.mRunNumber = ""
                mRunNbr = ""
            Else
                Globals.mEmployeeNbr = ""
            End If
        Catch ex As Exception
            Log(LogLevel.Error, "Error clicking on cancel in ReadBadge Form", Me.Name, NorthernApex.GetError(ex))
        End Try
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Empty or whitespace-only input keeps the form open and re-arms the matching waiting
            ' state, so the next scan fills the box and submits itself.
            If Trim(Me.txtBadgeNumber.Text) = "" Then
                If _strRequestType = "IDU_GETRUN" Then
                    ReadBadgeResult = ReadBadgeStatus.WaitingForRunNbr
                    MsgBox("Please scan a run number.", MsgBoxStyle.Exclamation, Me.Text & " - No Run Number")
                    Cursor.Current = Cursors.Default
                    Exit Sub
                End If
                ReadBadgeResult = ReadBadgeStatus.WaitingForID
                MsgBox("Please scan your badge.", MsgBoxStyle.Exclamation, Me.Text & " - No Badge")
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            ' Run numbers are returned without ValidateBadgeNumber. Only badge entries get the length and
            ' TestBadgeNumber checks.
            If _strRequestType = "IDU_GETRUN" Then
                ' Hands-free scanning is stopped only when an external input was found, because
                ' _MiscScanner is set only in that case.
                If _BadgeScanner IsNot Nothing Then
                    If _BadgeScanner.ExternalInputs.Count > 0 Then
                        _BadgeScanner.StopHandsFreeScan(_MiscScanner.ScannerID)
                    End If
                End If
                mRunNbr = Trim(Me.txtBadgeNumber.Text)
                Me.Close()
            ElseIf ValidateBadgeNumber() Then
                If _BadgeScanner IsNot Nothing Then
                    If _BadgeScanner.ExternalInputs.Count > 0 Then
                        _BadgeScanner.StopHandsFreeScan(_MiscScanner.ScannerID)
                    End If
                End If
                ' The value is trimmed before it is stored, but validation checked the untrimmed
                ' text, so the stored number can never carry spaces.
                Globals.mEmployeeNbr = Trim(Me.txtBadgeNumber.Text)
                ReadBadgeResult = ReadBadgeStatus.EmployeeLoggedIn
                Me.Close()
            Else
                ' After a failed check the state is EmployeeLogInFailed, so scanner reads are
                ' ignored until a waiting state is set again by an empty OK or a reconnect.
                MsgBox("Invalid Run Number", MsgBoxStyle.Critical, "Invalid Run")
                ReadBadgeResult = ReadBadgeStatus.EmployeeLogInFailed
                Me.txtBadgeNumber.Text = String.Empty
            End If
        Catch ex As Exception
            MsgBox("Login error: " & NorthernApex.GetError(ex), MsgBoxStyle.Critical, "Error logging in employee")
            Log(LogLevel.Error, "Error clicking on OK in ReadBadge Form", Me.Name, NorthernApex.GetError(ex))
        End Try
    End Sub


    Private Function ValidateBadgeNumber() As Boolean
        Dim bReturnValue As Boolean = False

        Try
            ' Len counts raw characters: "12345" fails here, while " 12345" passes this check and
            ' then fails the digit test below.
            If Len(Me.txtBadgeNumber.Text) <> 6 Then
                MsgBox("The number has an invalid length.", MsgBoxStyle.Critical, "Invalid Run")
                Return bReturnValue
            End If

            ' For example, "12A456" has six characters but is rejected here, while "123456" passes
            ' both checks.
            If Not TestBadgeNumber(Me.txtBadgeNumber.Text) Then
                MsgBox("The number is not valid.", MsgBoxStyle.Critical, "Invalid Run")
                Return bReturnValue
            End If

            bReturnValue = True

        Catch ex As Exception
            Log(LogLevel.Error, "Error validating Badge", Me.Name, NorthernApex.GetError(ex))
        End Try

        ' If either check throws, the exception is logged and False is returned, so OK treats it
        ' as an invalid badge.
        ValidateBadgeNumber = bReturnValue

    End Function

    ''' <summary>
    ''' The rule is not given anywhere in the program; this one (digits only) was chosen for it.
    ''' </summary>
    Private Function TestBadgeNumber(ByVal strNumber As String) As Boolean
        ' An empty string is rejected explicitly because All returns True for an empty sequence.
        Return strNumber <> "" AndAlso strNumber.All(AddressOf Char.IsDigit)
    End Function

    Private Sub txtBadgeNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBadgeNumber.KeyDown
        ' Enter submits the text exactly as a click on OK would; focus moves to the button first.
        If e.KeyCode = Keys.Enter Then
            Me.btnOK.Focus()
            Me.btnOK.PerformClick()
        End If
    End Sub

    Private Sub frmReadBadge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtBadgeNumber.Focus()
    End Sub

    Private Sub frmReadBadge_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            ' Teardown only runs when an external input was found during reconnect; otherwise no
            ' hands-free scan was started.
            If Not (_MiscScanner Is Nothing) Then
                UnregisterEventHandlers()
                _BadgeScanner.StopHandsFreeScan(_MiscScanner.ScannerID)
                _BadgeScanner.Disconnect() 'Disconnect from the Scanner
                _MiscScanner = Nothing
                _BadgeScanner = Nothing
            End If
        Catch ex As Exception
            Log(LogLevel.Error, "Error closing ReadBadge Form", Me.Name, NorthernApex.GetError(ex))
        End Try
    End Sub
End Class
