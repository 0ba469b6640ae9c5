' Keeps an RFID verification form's run data and operator display in step: it reads and updates
' run records through table adapters, swaps the signed-in operator through a badge dialog, and
' clears Andon alert indicators. The verify helpers work on `_currentMasterRow` and the adapters,
' and report success as a Boolean. They log failures instead of throwing. Badge reading has to
' release queued scanner work before the dialog takes the scanner, then reconnect it. Andon
' clearing resets only the label matching `_andonError`, while ResetControlStates resets all five.
Option Explicit On

Imports System.Data.SqlClient
Imports NorthernApex.CWS
Imports NorthernApex.Zebra.BarcodeEngine
Imports NorthernApex.Zebra.BarcodeEngine.Helpers
Imports Westwind.Utilities

Partial Public Class frmRFIDVerification
    Inherits Form

    ''' <summary>
    ''' Loads the verify details recorded for the passed in RunID and reports
    ''' whether any of them exist.
    ''' </summary>
    Private Function VerifyDetailRecords(ByVal RunID As Long,
                                         Optional ByVal SerialNbr As String = "") _
                                         As Boolean
        ' Starts as failed so that an exception or an empty result both return the failure value.
        Dim lReturn As Boolean = DBConstants.DEFAULT_FAILED
        Try
            ' A fresh table per call, so rows from an earlier RunID cannot inflate the count;
            ' `SerialNbr` plays no part in the lookup.
            Dim lPrevVerifyDetailTable = New dsCWSSnapshot.RunVerifyDetailDataTable
            lPrevVerifyDetailTable.Clear()
            ' Rows are fetched by master identity, so RunID must be the master run's key.
            _detailTableAdapter.FillByMstrIdent(lPrevVerifyDetailTable, RunID)

            ' One detail row or more counts as a run with detail records.
            If lPrevVerifyDetailTable.Rows.Count > DBConstants.DEFAULT_DISABLE_VALUE Then
                lReturn = DBConstants.DEFAULT_SUCCEEDED
            End If

        Catch ex As Exception
            ' Errors are logged and swallowed; callers see only the failure return.
            mLog.Log(DBConstants.DEFAULT_DEBUG_LEVEL,
                         "Error LookForVerification: {0} Serial Nbr: {1}",
                         New Object() {Me, ex})
        End Try
        Return lReturn
    End Function

    ''' <summary>
    ''' Increments the first verify counter of the current master row and saves it.
    ''' </summary>
    ''' <returns>boolean</returns>
    Private Function VerifyMasterRow() _
                                            As Boolean
        ' Stays failed unless the database update reports the expected affected-row count.
        Dim lReturn As Boolean = DBConstants.DEFAULT_FAILED

        Try
            ' With no current master row nothing is changed and the failure value is returned.
            If Not _currentMasterRow Is Nothing Then
#If DEBUG Then
                Debug.WriteLine("VerifyCounterViolation(): calling mVerifyMasterRow.BeginEdit")
#End If
                _currentMasterRow.BeginEdit()

                ' A null BadScans cannot be added to, so it is seeded with DEFAULT_ENABLE_VALUE
                ' rather than incremented.
                If _currentMasterRow.IsBadScansNull Then
                    _currentMasterRow.BadScans = DBConstants.DEFAULT_ENABLE_VALUE
                Else
                    _currentMasterRow.BadScans = _currentMasterRow.BadScans +
                        DBConstants.DEFAULT_ENABLE_VALUE
                End If

#If DEBUG Then
                Debug.WriteLine("VerifyCounterViolation(): calling mVerifyMasterRow.EndEdit")
#End If
                ' EndEdit commits the proposed value to the row before the adapter reads it for
                ' the update.
                _currentMasterRow.EndEdit()

                ' TableAdapter.Update returns the number of rows written; only a match with
                ' DEFAULT_ENABLE_VALUE counts as success.
                If _masterTableAdapter.Update(_currentMasterRow) = DBConstants.DEFAULT_ENABLE_VALUE Then
                    lReturn = DBConstants.DEFAULT_SUCCEEDED

#If DEBUG Then
                    Debug.WriteLine("VerifyCounterViolation(): calling mVerifyMasterRow.AcceptChanges")
#End If
                    ' Marks the row unchanged only after a successful save, so a failed save
                    ' leaves the change pending for a later Update.
                    _currentMasterRow.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            mLog.Log(DBConstants.DEFAULT_DEBUG_LEVEL,
                         "Error VerifyCounterViolation: {0} Serial Nbr: {1}",
                         New Object() {Me, ex})
        End Try
        Return lReturn
    End Function

    ''' <summary>
    ''' Runs the badge logon dialog with the shared scanner, then rebuilds scanner and control state
    ''' from whatever employee number is left in Globals.
    ''' </summary>
    Private Sub ReadEmployeeBadge()
        Try
            ' Pending work orders are flushed, with the scanner's handlers detached, before the badge
            ' dialog uses the scanner.
            If Not _barcodeEngine Is Nothing Then
                If _barcodeEngine.WorkOrderQueue.Count > DBConstants.DEFAULT_DISABLE_VALUE Then
                    UnsubscribeScannerEvents()
                    _barcodeEngine.Flush()
                End If
            End If

            ' The dialog is given the live scanner engine, so scanner events must not also reach
            ' this form while it is open.
            Using lReadBadge As New frmReadBadge
                lReadBadge.RequestType = "IDU_LOGON"
                lReadBadge.BCScanner = _barcodeEngine

                lReadBadge.ShowDialog()
            End Using

            ' Reconnects and refreshes the scanner after the dialog closes, whether or not a badge
            ' was read.
            ConnectScanner()
            RefreshScannerStatus()

            ' The logon result is judged only by Globals.mEmployeeNbr; a blank or whitespace value
            ' takes the else branch.
            If Not String.IsNullOrEmpty(Globals.mEmployeeNbr.Trim()) Then
                UpdateControlStates()
                RefreshScannerStatus()

                ' An OpenedBy value on the current run decides which message is shown.
                If Not _currentMasterRow Is Nothing AndAlso
                    Not String.IsNullOrEmpty(_currentMasterRow.OpenedBy) Then
                    lblErrorMessage.Text = "Switched Operators"
                Else
                    lblErrorMessage.Text = "Opps are still the same"
                End If

                ' The status item's Tag holds a format string whose {0} receives the employee
                ' number.
                tsOperator.Text = String.Format(tsOperator.Tag, Globals.mEmployeeNbr)
            Else
                UpdateControlStates()
                RefreshScannerStatus()
            End If
        Catch ex As Exception
            mLog.Log(DBConstants.DEFAULT_DEBUG_LEVEL,
                     "Error mBarcodeEngine_BadgeRead: {0} Serial Nbr: {1}",
                     New Object() {Me, ex})
        End Try
    End Sub

    ''' <summary>
    ''' Resets the colors of the indicator for the selected Andon alert and
    ''' clears the error message.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub OnAndonErrorSelected(ByVal sender As Object,
                                    ByVal e As EventArgs) Handles lstAndonErrors.SelectedIndexChanged

        Try
            ' Hides the Andon panel before resetting, whatever alert is active.
            pnlAndon.Visible = False

            lstAndonErrors.SelectedItems.Clear()

            ' Chooses the label from `_andonError`, not from the list selection; any other value
            ' resets no label but still reaches RunIdle.
            Select Case _andonError
                Case AndonError.Material_Hold
                    lblAndonMaterialHold.BackColor = SystemColors.Control
                    lblAndonMaterialHold.ForeColor = SystemColors.ControlText
                    lblErrorMessage.Text = String.Empty

                Case AndonError.Production_Delayed
                    lblAndonProductionDelayed.BackColor = SystemColors.Control
                    lblAndonProductionDelayed.ForeColor = SystemColors.ControlText
                    lblErrorMessage.Text = String.Empty

                Case AndonError.No_shipping_documents
                    lblAndonNoShipDocs.BackColor = SystemColors.Control
                    lblAndonNoShipDocs.ForeColor = SystemColors.ControlText
                    lblErrorMessage.Text = String.Empty

                Case AndonError.Process_Complete
                    lblAndonProcessComplete.BackColor = SystemColors.Control
                    lblAndonProcessComplete.ForeColor = SystemColors.ControlText
                    lblErrorMessage.Text = String.Empty

                Case AndonError.Quality_Hold
                    lblAndonQualityHold.BackColor = SystemColors.Control
                    lblAndonQualityHold.ForeColor = SystemColors.ControlText
                    lblErrorMessage.Text = String.Empty

            End Select

            ' Returns the form to its idle state once the alert is cleared.
            RunIdle()

        Catch ex As Exception
            mLog.Log(DBConstants.DEFAULT_DEBUG_LEVEL,
                        "Error Menu Item Select: {0} Serial Nbr: {1}",
                        New Object() {Me, ex})
        End Try
    End Sub

    ''' <summary>
    ''' Clears status and error text and trims the run labels, keeping their values.
    ''' </summary>
    Private Sub ResetControlStates()
        lblStatus.Text = ""
        lblSerialNbr.Text = lblSerialNbr.Text.Trim()
        lblWorkOrder.Text = lblWorkOrder.Text.Trim()
        lblPartNbr.Text = lblPartNbr.Text.Trim()
        lblErrorMessage.Text = String.Empty

        ' Resets all five Andon labels, the same ones OnAndonErrorSelected resets one at a time.
        lblAndonNoShipDocs.ForeColor = SystemColors.ControlText
        lblAndonNoShipDocs.BackColor = SystemColors.Control
        lblAndonProcessComplete.ForeColor = SystemColors.ControlText
        lblAndonProcessComplete.BackColor = SystemColors.Control
        lblAndonMaterialHold.ForeColor = SystemColors.ControlText
        lblAndonMaterialHold.BackColor = SystemColors.Control
        lblAndonQualityHold.ForeColor = SystemColors.ControlText
        lblAndonQualityHold.BackColor = SystemColors.Control
        lblAndonProductionDelayed.ForeColor = SystemColors.ControlText
        lblAndonProductionDelayed.BackColor = SystemColors.Control
    End Sub

End Class
