' Handles the options dialog's load, close and button events. Loading locks or unlocks the menu,
' opens the General tab, fills the scale and filter lists, wires the validator to the tab
' switcher, then loads saved settings. Closing builds connection strings from the CabineTRACK and
' snapshot fields and asks for confirmation when one differs from its stored value and its
' tested-string field is empty. OK saves only after ValidateInputs succeeds, and both OK and
' Cancel close the form by setting DialogResult.
Imports System.ComponentModel
Imports NorthernApex.FTDI
Imports NorthernApex.Windows.Forms
Imports NorthernApex.CabineTRACK.AWC

Partial Public Class frmOptions
    Inherits Form

#Region "Form Events"
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        For Each ctrl As Control In Me.tlpMenu.Controls
            ' Menu buttons are enabled only when _controlsLocked is False.
            ctrl.Enabled = (_controlsLocked = False)
        Next

        _activeTabPage = Nothing
        Call HighlightSelectedButton(Me.btnGeneral)
        Call SelectTab(Me.btnGeneral)

        ' Populate Scale drop-down list with FTDI devices
        Me.cboRG900SerialNumber.Items.Clear()
        Dim ftdiDevices As List(Of FTDI.DeviceInfo) = Nothing
        Dim ftdiStatus As FTDI.StatusCode = FTDI.StatusCode.DeviceNotFound
        If FTDI.TryGetDevices(ftdiDevices, ftdiStatus) Then
            For Each ftdiDevice As FTDI.DeviceInfo In ftdiDevices
                If ftdiDevice.ID = FTDI.Device.FT232 Then
                    ' Only FT232 devices are listed. Each one added becomes the selection, so the
                    ' last match stays selected. If TryGetDevices fails, the list stays empty.
                    Me.cboRG900SerialNumber.SelectedIndex = Me.cboRG900SerialNumber.Items.Add(ftdiDevice.SerialNumber)
                End If
            Next
        End If

        ' Populate filter drop-downs
        Me.cboFilterValue.Items.Clear()
        For Each FilterVal As FilterValues In [Enum].GetValues(GetType(FilterValues))
            ' Every FilterValues member except PasswordDecrypt gets an entry.
            If Not FilterVal.ToString.Equals("PasswordDecrypt") Then
                Me.cboFilterValue.Items.Add(String.Format("", FilterVal))
            End If
        Next
        Me.cboFilterValue.SelectedIndex = 0

        ' Validation
        _formValidator = New FormValidator
        ' The validator calls mValidator_MovingFocusToControl when it moves focus, so the tab
        ' holding that control is shown.
        Call _formValidator.SetMovingFocusAttr(AddressOf mValidator_MovingFocusToControl)

        Call LoadSettings()

        ' The label's own text is used as the format string: with placeholders {0}, {1}, {2} and
        ' version 3.2.15, they become 3, 2 and 15.
        Me.lblCurVersion.Text = String.Format(Trim(Me.lblCurVersion.Text), My.Application.Info.Version.Major.ToString, My.Application.Info.Version.Minor.ToString, My.Application.Info.Version.Build.ToString)
    End Sub

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.FormClosing
        ' Any exception here is swallowed, so the form closes without prompting.
        Try
            ' This prompts only when the built string differs from the stored one and no tested
            ' string is recorded. Answering No cancels the close. The snapshot check below runs on
            ' its own, so both prompts can appear.
            If Globals.BuildSqlConnectionString(Me.txtCabTrkServer.Text.Trim, Me.txtCabTrkCatalog.Text.Trim, Me.chkCabTrkIntegratedSecurity.Checked, Me.txtCabTrkUserID.Text.Trim, Me.txtCabTrkPassword.Text.Trim) <> _storedCabineTRACKConnectionString And _testedCabineTRACKConnectionString = "" Then
                If MsgBox("", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "") = MsgBoxResult.No Then
                    e.Cancel = True
                End If
            End If
            If Globals.BuildSqlConnectionString(Me.txtSnapShtServer.Text.Trim, Me.txtSnapShtCatalog.Text.Trim, Me.chkSnapShtIntegratedSecurity.Checked, Me.txtSnapShtUserID.Text.Trim, Me.txtSnapShtPassword.Text.Trim) <> _storedSnapshotConnectionString And _testedSnapshotConnectionString = "" Then
                If MsgBox("", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "") = MsgBoxResult.No Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub HandleSetNewPasswordClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetNewPassword.Click
        ' The stored password is kept as a SHA256 hash, so the typed current password is hashed
        ' before comparing.
        If Security.EncryptStringSHA256(Me.txtCurrentPassword.Text) = App.Configuration.AdministratorPassword Then
            If Me.txtNewPassword1.Text = Me.txtNewPassword2.Text Then
                App.Configuration.AdministratorPassword = Security.EncryptStringSHA256(Me.txtNewPassword1.Text)
                ' The new hash is written to configuration at once, whatever the dialog's later
                ' result.
                App.Configuration.Write()
                Me.txtCurrentPassword.Text = Nothing
                Me.txtNewPassword1.Text = Nothing
                Me.txtNewPassword2.Text = Nothing
                Return
            End If
            ' The two new-password entries differ, so nothing is changed.
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions))
            Return
        End If
        ' The current password is wrong.
        MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions))
    End Sub

    Private Sub HandleTestCabineTRACKConnectionClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestCabineTRACKConnection.Click
        ' The button stays disabled until the test call returns, which blocks repeat clicks.
        Me.btnTestCabineTRACKConnection.Enabled = False
        ' _testedCabineTRACKConnectionString is passed to the test and read again by the closing check.
        Globals.TestSQLConnectionString(Globals.BuildSqlConnectionString(Me.txtCabTrkServer.Text.Trim, Me.txtCabTrkCatalog.Text.Trim, Me.chkCabTrkIntegratedSecurity.Checked, Me.txtCabTrkUserID.Text.Trim, Me.txtCabTrkPassword.Text.Trim), _testedCabineTRACKConnectionString)
        Me.btnTestCabineTRACKConnection.Enabled = True
    End Sub

    Private Sub HandleSQLTestClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSQLTest.Click
        Me.btnSQLTest.Enabled = False
        Globals.TestSQLConnectionString(Globals.BuildSqlConnectionString(Me.txtSnapShtServer.Text.Trim, Me.txtSnapShtCatalog.Text.Trim, Me.chkSnapShtIntegratedSecurity.Checked, Me.txtSnapShtUserID.Text.Trim, Me.txtSnapShtPassword.Text.Trim), _testedSnapshotConnectionString)
        Me.btnSQLTest.Enabled = True
    End Sub

    Private Sub HandleOkClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' When validation fails, nothing is saved and the form stays open.
        If ValidateInputs() Then
            Call SaveSettings()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub HandleCancelClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' The FormClosing prompts still run, so answering No keeps the form open.
        Me.DialogResult = DialogResult.Cancel
    End Sub

#End Region


#Region "Delegates"

    Public Sub mValidator_MovingFocusToControl(ByVal Ctrl As Control)
        ' Only the control's direct parent is tried. If that parent is not a TabPage, Nothing is
        ' passed.
        Call SelectTab(TryCast(Ctrl.Parent, TabPage), Nothing)
    End Sub
#End Region

End Class
