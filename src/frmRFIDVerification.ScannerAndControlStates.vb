' Manages the scanner connection, window placement, the password prompt and which buttons are
' enabled on the verification form. ConnectScanner attaches the barcode engine's events, then
' connects the first scanner it finds. If it finds none, it detaches those events and disconnects.
' SaveWindowState writes the window's position and state to App.Configuration, and
' RestoreWindowState reads them back. SetRunMode, UpdateButtonText and UpdateControlStates run in
' that order, so each mode change also refreshes the buttons.
Imports NorthernApex
Imports NorthernApex.Logger
Imports NorthernApex.RFID
Imports NorthernApex.RFID.ThingMagic
Imports NorthernApex.Zebra.BarcodeEngine
Imports Westwind.Utilities

Partial Public Class frmRFIDVerification
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Errors are logged and not rethrown, so the form keeps running without a scanner when setup
  ''' fails.
  ''' </summary>
  Private Sub ConnectScanner()
    Try
      ' The engine is created once and reused by later calls.
      If _barcodeEngine Is Nothing Then
        _barcodeEngine = New BarcodeEngine()
      End If
      SubscribeScannerEvents()

      _barcodeEngine.getScannerCount()

      ' When several scanners are reported, only the one at index 0 is used.
      If _barcodeEngine.Scanners.Count >= 1 Then
        _scanner = _barcodeEngine.Scanners(0)

        _usbHostMode = USBHostMode.SNAPI
        _barcodeEngine.Connect(_scanner.ScannerID, _usbHostMode, True, False)
        _barcodeEngine.IsScannerConnected(_scanner.ScannerID)
      Else
        ' With no scanner, the handlers attached above are removed again.
        UnsubscribeScannerEvents()
        _barcodeEngine.Disconnect()
      End If

    Catch ex As Exception
      Log.Write(LogLevel.Critical, "{0}: Scanner Initialization failed. {1}", Me.Name, ex.Message)
    End Try
  End Sub

  Private Sub SubscribeScannerEvents()
    AddHandler _barcodeEngine.ScannerConnectionChange, AddressOf OnScannerConnectionChanged
    AddHandler _barcodeEngine.BarcodeRead, AddressOf OnBarcodeRead
  End Sub

  Private Sub UnsubscribeScannerEvents()
    RemoveHandler _barcodeEngine.ScannerConnectionChange, AddressOf OnScannerConnectionChanged
    RemoveHandler _barcodeEngine.BarcodeRead, AddressOf OnBarcodeRead
  End Sub

#Region "Save & Restore Form State"

  ''' <summary>
  ''' Runs the upgrade only once: the flag is saved as True afterwards, so later starts skip copying
  ''' settings from a previous application version.
  ''' </summary>
  Protected Sub UpgradeMySettings()
    If Not My.Settings.SettingsUpgraded Then
      My.Settings.Upgrade()
      My.Settings.SettingsUpgraded = True
      My.Settings.Save()
    End If
  End Sub

  Protected Sub SaveWindowState()
    Try
      ' While minimized or maximized, Location is not the normal position, so RestoreBounds is
      ' stored instead and a restore reopens the window at its normal place.
      If (Me.WindowState = FormWindowState.Normal) Then
        App.Configuration.Location = Me.Location
      Else
        App.Configuration.Location = Me.RestoreBounds.Location
      End If

      App.Configuration.WindowState = Me.WindowState
      App.Configuration.Write()
    Catch ex As Exception
      Log.Write(LogLevel.Critical, "{0} - Error saving window state. {1}", Me.Name, ex.Message)
    End Try
  End Sub

  Protected Sub RestoreWindowState()
    Try
      Dim loc As Point = App.Configuration.Location

      ' A location of (0,0) counts as never saved, so the form keeps its default position.
      If (Not loc.IsEmpty) Then
        Me.Location = App.Configuration.Location
      End If

      Me.WindowState = App.Configuration.WindowState
    Catch ex As Exception
      Log.Write(LogLevel.Critical, "{0} - Error restoring window state. {1}", Me.Name, ex.Message)
    End Try
  End Sub

#End Region

#Region "Password Entered Command Fields or been Canceled"
  ''' <summary>
  ''' Returns True only when the dialog closes with OK and the hashed text equals cPWRequired. A
  ''' cancel returns False with no message, a mismatch warns the user, and an exception is logged
  ''' and returns False.
  ''' </summary>
  Private Function PromptPassword(ByVal cPWRequired As String) As Boolean
    Dim passwordCorrect As Boolean = False
    Try
      Using fPassword As New frmEnterPassword
        If (fPassword.ShowDialog() = DialogResult.OK) Then
          If Security.EncryptStringSHA256(fPassword.txtPassword.Text) = cPWRequired Then
            passwordCorrect = True
          Else
            MessageBox.Show("The password entered is incorrect. Please try again or see your supervisor.", "Incorrect Password.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
          End If
        End If
      End Using
    Catch ex As Exception
      Log.Write(LogLevel.Critical, "{0} - Error authenticating password. {1}", Me.Name, ex.Message)
    End Try
    Return passwordCorrect
  End Function
#End Region

#Region "Setup and Utility Methods"

  Private Sub UpdateButtonText()
    ' The caption names the opposite action, so it reads "Turn System Off" while tags are being
    ' read.
    btnRunMode.Text = If(_runMode = RunModes.ReadTags, "Turn System Off", "Turn System On")
    UpdateControlStates()
  End Sub

#End Region

#Region "User Interface Methods"

  Private Sub UpdateStatusDisplay()
    Try
      Dim connected As Boolean = False
      Dim readerName As String = "Not Connected"
      ' Without a reader object, the label shows red "Reader: Not Connected".
      If _readerControl IsNot Nothing Then
        connected = IsReaderConnected
        readerName = _readerControl.Name
      End If

      tsslRG900Status.Text = "Reader: " & readerName
      tsslRG900Status.BackColor = If(connected, Color.Green, Color.Red)
      tsslRG900Status.ForeColor = If(connected, Color.White, Color.Black)
    Catch ex As Exception
      Log.Write(LogLevel.Critical, "{0} - Error updating reader status on User Interface. {1}", Me.Name, ex.Message)
    End Try
  End Sub

#End Region

  ''' <summary>
  ''' Stores the mode and then refreshes the caption and button states.
  ''' </summary>
  Private Sub SetRunMode(ByVal mode As RunModes)
    _runMode = mode
    UpdateButtonText()
  End Sub

  Private Sub UpdateControlStates()
    Try
      ' With no employee number, or only blanks, all five buttons are disabled, including Logout.
      If String.IsNullOrEmpty(Trim(Globals.mEmployeeNbr)) Then
        btnRunMode.Enabled = False
        btnSave.Enabled = False
        btnPrint.Enabled = False
        btnReadTagsStartStop.Enabled = False
        btnLogout.Enabled = False
        Return
      End If

      btnLogout.Enabled = True
      If _currentMasterRow IsNot Nothing Then
        ' Run mode and tag reading need both a non-empty R1RN11 and a connected reader.
        If Not String.IsNullOrEmpty(_currentMasterRow.R1RN11) AndAlso _readerControl IsNot Nothing AndAlso _readerControl.IsConnected Then
          btnRunMode.Enabled = True
          btnReadTagsStartStop.Enabled = True
        Else
          btnRunMode.Enabled = False
          btnReadTagsStartStop.Enabled = False
        End If

        btnPrint.Enabled = False
        If Not String.IsNullOrEmpty(_currentMasterRow.R1RN11) Then
          ' The status is trimmed, so "Complete  " with trailing spaces still enables Print.
          If Trim(_currentMasterRow.Status) = "Complete" Then
            btnPrint.Enabled = True
          End If
        End If

        ' Save is enabled only when the detail table has at least one row.
        If DsCWSSnapshot1.RunVerifyDetail.Rows.Count > 0 Then
          btnSave.Enabled = True
        Else
          btnSave.Enabled = False
        End If
      Else
        ' A logged-in user with no current master row can only log out.
        btnRunMode.Enabled = False
        btnSave.Enabled = False
        btnPrint.Enabled = False
        btnReadTagsStartStop.Enabled = False
      End If
    Catch ex As Exception
      Log.Write(LogLevel.Critical, "{0} - Error updating controls on User Interface. {1}", Me.Name, ex.Message)
    End Try
  End Sub

End Class
