' Checks six option controls in a fixed order with the shared _formValidator and stops at the
' first one that fails. For that control it shows a message box, passes the validator's formatted
' error text to errProvider through Utility.UpdateErrorProvider, and switches tbcOptions to the
' tab that holds the control, so the caller only sees True or False.
Imports NorthernApex

Partial Public Class frmOptions
    Inherits Form

#Region "Class Data"

#End Region

    ''' <summary>
    ''' Returns True only when every control passes. Because the checks form an ElseIf chain, a form
    ''' with several bad fields reports only the earliest one: a bad library name and a bad backup
    ''' path give just the library name message.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        ' generate error message
        If Not _formValidator.Validate(tbxLibrarySysID) Then
            MessageBox.Show(My.Resources.MsgValidateLibrarySysIDError, My.Resources.MsgValidationHeader, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' _formValidator.ErrorMessage is read right after the failing Validate call, so it
            ' describes that control.
            Utility.UpdateErrorProvider(errProvider, NorthernApex.Windows.Forms.FormatErrorHandler.BuildFormattedErrorMessage(_formValidator.ErrorMessage))
            tbcOptions.SelectTab(tabGeneral)
            Return False
        ElseIf Not _formValidator.Validate(tbxLibraryName) Then
            MessageBox.Show(My.Resources.MsgValidateLibraryNameError, My.Resources.MsgValidationHeader, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Utility.UpdateErrorProvider(errProvider, NorthernApex.Windows.Forms.FormatErrorHandler.BuildFormattedErrorMessage(_formValidator.ErrorMessage))
            tbcOptions.SelectTab(tabGeneral)
            Return False
        ElseIf Not _formValidator.Validate(tbxLibraryLine1) Then
            MessageBox.Show(My.Resources.MsgValidateLibraryLine1Error, My.Resources.MsgValidationHeader, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Utility.UpdateErrorProvider(errProvider, NorthernApex.Windows.Forms.FormatErrorHandler.BuildFormattedErrorMessage(_formValidator.ErrorMessage))
            tbcOptions.SelectTab(tabGeneral)
            Return False
        ElseIf Not _formValidator.Validate(tbxRFIDDBPath) Then
            MessageBox.Show(My.Resources.MsgValidateRFIDDB_PathError, My.Resources.MsgValidationHeader, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Utility.UpdateErrorProvider(errProvider, NorthernApex.Windows.Forms.FormatErrorHandler.BuildFormattedErrorMessage(_formValidator.ErrorMessage))
            ' Both database path checks select tabDatabase instead.
            tbcOptions.SelectTab(tabDatabase)
            Return False
        ElseIf Not _formValidator.Validate(tbxRFIDDB_BackupPath) Then
            MessageBox.Show(My.Resources.MsgValidateRFIDDB_BackupPathError, My.Resources.MsgValidationHeader, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Utility.UpdateErrorProvider(errProvider, NorthernApex.Windows.Forms.FormatErrorHandler.BuildFormattedErrorMessage(_formValidator.ErrorMessage))
            tbcOptions.SelectTab(tabDatabase)
            Return False
        ElseIf Not _formValidator.Validate(cbxReadCycleCount) Then
            MessageBox.Show(My.Resources.MsgValidateReadCycleCountError, My.Resources.MsgValidationHeader, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Utility.UpdateErrorProvider(errProvider, NorthernApex.Windows.Forms.FormatErrorHandler.BuildFormattedErrorMessage(_formValidator.ErrorMessage))
            ' The read cycle count is the last check and selects tabRG900RFID.
            tbcOptions.SelectTab(tabRG900RFID)
            Return False
        End If

        ' Reached only after all six checks pass.
        Return True

    End Function


End Class
