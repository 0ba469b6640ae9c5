' Handles the operator side of RFID run verification: badge prompts, a barcode fallback, a
' blinking read indicator, and the count check after tags are read. Rows in DsCWSSnapshot1 are
' compared with or written back through _detailTableAdapter and _masterTableAdapter, keyed on the
' shared _currentMasterRow. tmrReadBadge links the steps: each verification path restarts it, and
' its next tick stops it and opens one employee badge prompt. The count check reads tags first and
' then compares the detail row count with the master row's QtyNeeded to pick an outcome.
Imports System.Data.SqlClient
Imports Westwind.Utilities
Imports NorthernApex
Imports NorthernApex.CabineTRACK
Imports NorthernApex.Zebra.BarcodeEngine

Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the badge's detail row is deleted in the database and the master
    ''' balance is written back. If no detail row has this RFID, nothing is deleted and the
    ''' operator is told to quarantine the badge.
    ''' </summary>
    Private Function VerifyRunBadge(ByVal rfid As Long) As Boolean
        ' Stays False on every failure path, including a thrown exception, which is logged rather
        ' than passed to the caller.
        Dim verified As Boolean = False
        Dim rowDetail As dsCWSSnapshot.RunVerifyDetailRow
        Try
            rowDetail = Nothing

            'Find the order detail for this product
            For Each row As dsCWSSnapshot.RunVerifyDetailRow In DsCWSSnapshot1.RunVerifyDetail.Rows
                If row.UniqueID = rfid Then
                    rowDetail = row
                    Exit For
                End If
            Next

            ' The row is only marked deleted here; it still counts in Rows until the adapter's
            ' Update accepts the change.
            If rowDetail IsNot Nothing Then
                rowDetail.BeginEdit()
                rowDetail.Delete()
                rowDetail.EndEdit()
            End If

            ' Update saves every pending change in the table, so only a total of exactly one
            ' affected row counts as success.
            If _detailTableAdapter.Update(DsCWSSnapshot1.RunVerifyDetail) = 1 Then
                ' The label's Tag holds the format template: {0} is the detail rows left after the
                ' delete and {1} is the quantity needed.
                lblStatus.Text = String.Format(lblStatus.Tag, DsCWSSnapshot1.RunVerifyDetail.Rows.Count, _currentMasterRow.QtyNeeded)

                My.Computer.Audio.Play(My.Resources.Pass, AudioPlayMode.Background)

                _currentMasterRow.BeginEdit()
                ' One good scan is taken off the master balance for each badge removed from the
                ' detail table.
                _currentMasterRow.GoodScans = _currentMasterRow.GoodScans - 1
                _currentMasterRow.EndEdit()

                If _masterTableAdapter.Update(_currentMasterRow) <> 1 Then
                    MsgBox("Balance Update Failure!", MsgBoxStyle.Critical, "RFID Verification")
                Else
                    ' Runs only after the master write reports one row, so an unsaved balance
                    ' stays marked as a pending change.
                    DsCWSSnapshot1.RunVerifyMaster.AcceptChanges()
                    verified = True
                End If
            Else
                MsgBox("This item is not on the order." & vbCrLf &
                       "Please place this badge in the quarantine rack and notify your supervisor.",
                       MsgBoxStyle.Critical, "RFID Verification")
            End If
        Catch ex As Exception
            Logger.Log(Logger.LogLevel.Error, "{0}.VerifyRunBadge ex: {1}", Me.Name, ex.Message)
        End Try
        Return verified
    End Function

    Private Sub BlinkReadIndicator(ByVal sender As Object, ByVal e As EventArgs) Handles tmrInventoryColorUpdate.Tick
        ' Each tick flips red to yellow; any other color, including the starting one, becomes red,
        ' so the label alternates.
        If lblReadIndicator.BackColor = Color.Red Then
            lblReadIndicator.BackColor = Color.Yellow
            lblReadIndicator.ForeColor = Color.Black
            Exit Sub
        End If
        lblReadIndicator.BackColor = Color.Red
        lblReadIndicator.ForeColor = Color.White
    End Sub

    Private Sub OnReadBadgeTimerTick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrReadBadge.Tick
        ' One prompt each time the timer is started; left running it would open another badge
        ' dialog on every tick, over the one still open.
        tmrReadBadge.Stop()
        ReadEmployeeBadge()
    End Sub

    Private Sub PromptForEmployeeNumber(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSignInOut.Click, mnuSignOut.Click, btnLogout.Click
        ' The employee number is cleared before refreshing the controls, so they show the
        ' signed-out state while the badge prompt is open.
        mEmployeeNbr = ""
        mnutxtEmployee.Text = String.Format(mnutxtEmployee.Tag, mEmployeeNbr)
        UpdateControlStates()
        ReadEmployeeBadge()
    End Sub

    Private Sub OnReadBadgeClick(sender As Object, e As EventArgs) Handles btnReadBadge.Click
        Dim scan As String = ""
        Try
            ' The Status check ignores case, so "Verifying" also blocks the barcode path.
            If Not _currentMasterRow Is Nothing AndAlso
               _currentMasterRow.Status.ToUpper() = "VERIFYING" Then
                lblMessages.Text = "Cannot use Barcode device when running in verify mode!"
                Exit Sub
            End If

            _runMode = RunModes.WaitingForRunNbr
            If Not _barcodeEngine Is Nothing Then
                ' The reset and unsubscribe run only when the engine reports more than one
                ' scanner.
                If _barcodeEngine.Scanners.Count > 1 Then
                    _barcodeEngine.ResetScanner(_scanner.ScannerId)
                    _barcodeEngine.prepareForScanning()
                    UnsubscribeScannerEvents()
                End If
            End If

            Using f As New frmReadBadge
                f.Text = "Verify Using Barcode"
                f.ReadBadgeResult = frmReadBadge.ReadBadgeStatus.WaitingForRunNbr
                f.RequestType = "IDU_GETRUN"
                f.BCScanner = _barcodeEngine
                f.ShowDialog()
                scan = f.mRunNbr
                ' A blank or whitespace-only run number skips verification, but the scanner is
                ' still reconnected and the badge timer restarted.
                If Not String.IsNullOrEmpty(scan.Trim()) Then
                    VerifyRfidItem(scan)
                End If
            End Using

            Call ConnectScanner()
            ' Turning the timer on brings up the badge prompt on its next tick.
            tmrReadBadge.Enabled = True
        Catch ex As Exception
            Logger.Log(Logger.LogLevel.Error, "{0}.OnReadBadgeClick ex: {1}", Me.Name, ex.Message)
        End Try

    End Sub

    Private Sub ShowConfirmationDialog()
        lblMessages.Text = "More items were read than expected."
        Using f As New frmUserResponse
            f.Message = "More items were read than expected."
            f.MessageLevel = frmUserResponse.MessageType.Information
            f.ScreenType = frmUserResponse.ResponseType.YesNo
            ' Yes accepts the extra reads and submits; No runs verification of the master and
            ' details again instead.
            If f.ShowDialog() = DialogResult.Yes Then
                Call SubmitVerification()
                tmrReadBadge.Start()
            Else
                Call VerifyMasterAndDetails()
                tmrReadBadge.Start()
            End If
        End Using
        ' Processes pending window messages so the form can repaint after the dialog closes.
        My.Application.DoEvents()
    End Sub

    Private Sub ShowWarningDialog()
        lblMessages.Text = "Fewer items were read than expected."
        Using f As New frmUserResponse
            f.Message = "Fewer items were read than expected."
            f.MessageLevel = frmUserResponse.MessageType.Warning
            f.ScreenType = frmUserResponse.ResponseType.YesNo
            ' Yes saves the short run offline; No submits it anyway, even though fewer items were
            ' read.
            If f.ShowDialog() = DialogResult.Yes Then
                Call SaveVerificationOffline()
                tmrReadBadge.Start()
            Else
                Call SubmitVerification()
                tmrReadBadge.Start()
            End If
        End Using
        My.Application.DoEvents()
    End Sub

    Private Sub DispatchByScanCount(sender As Object, e As EventArgs) Handles btnScanCount.Click
        Call RunReadTags()
        ' With no current master row, the tags are still read but no count check follows.
        If _currentMasterRow IsNot Nothing Then
            ' Example: with QtyNeeded 10, 12 detail rows opens the confirmation dialog, 8 opens
            ' the warning, and exactly 10 submits straight away.
            If _currentMasterRow.QtyNeeded < DsCWSSnapshot1.RunVerifyDetail.Rows.Count Then
                Call ShowConfirmationDialog()
            ElseIf _currentMasterRow.QtyNeeded > DsCWSSnapshot1.RunVerifyDetail.Rows.Count Then
                Call ShowWarningDialog()
            Else
                Call SubmitVerification()
                tmrReadBadge.Start()
            End If
        End If
    End Sub

End Class
