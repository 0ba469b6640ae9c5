' Saves the form's current run-verify master row, either alone or with every detail row, through
' the table adapters, stamping the open time and the connected reader's serial number first. It
' also handles the inactivity timer, the function-key shortcuts, the reader re-enable button and
' disposal. Both save paths work on the shared _currentMasterRow and DsCWSSnapshot1 and do nothing
' when no master row is current. The save, timer and reader-enable handlers log any exception with
' the form name and show a severe-error message instead of rethrowing it.
Imports System.Xml.Serialization
Imports Westwind
Imports Westwind.Utilities
Imports NorthernApex
Imports System.ComponentModel

Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

#Region "Members"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Save the master record
    ''' </summary>
    Private Sub VerifyMaster()

        Try
            If _currentMasterRow IsNot Nothing Then

                With _currentMasterRow
                    .BeginEdit()
                    'Set all not set fields
                    .OpenDateTime = Date.Now
                    ' ReaderID is cleared first so a row saved with no connected reader ends up
                    ' with an empty ID. VerifyMasterAndDetails does not clear it and keeps
                    ' whatever value the row already had.
                    .ReaderID = ""
                    If _readerControl IsNot Nothing Then
                        If _readerControl.IsConnected Then .ReaderID = _readerControl.SerialNumber
                    End If
                    .EndEdit()
                End With

                Dim tUpdateCount As Integer
                'save using the data adaptor
                tUpdateCount = Me._masterTableAdapter.Update(_currentMasterRow)
                ' Update returns the number of rows written. Only a count of exactly 1 counts as
                ' success, and only then does AcceptChanges mark the row Unchanged. A count of 0
                ' leaves the row's pending changes in place.
                If tUpdateCount = 1 Then
                    _currentMasterRow.AcceptChanges()
                    Me.lblStatus.Text = My.Resources.RECORD_SAVE_SUCCESS
                Else
                    MsgBox(My.Resources.RECORD_SAVE_FAILED_NO_RECOD_SAVED, MsgBoxStyle.Exclamation, My.Resources.RECORD_SAVE_FAILED)
                End If

                ' ProcessVerification runs after both the success path and the failure path, but
                ' not after an exception.
                ProcessVerification()
            End If

        Catch ex As Exception
            Logger.LogWrite(Logger.LogLevel.Exception,
                            "Something went wrong with {0} while saving a run verify master record",
                            Me.Name,
                            ex.ToString())

            ProgramHelpers.ShowSevereExceptionMessage()

        End Try

    End Sub


    ''' <summary>
    ''' Save the master record with its detail rows
    ''' </summary>
    Private Sub VerifyMasterAndDetails()

        Try
            If _currentMasterRow IsNot Nothing Then

                With _currentMasterRow
                    .BeginEdit()
                    'Set all not set fields to save
                    .OpenDateTime = Date.Now
                    If _readerControl IsNot Nothing Then
                        If _readerControl.IsConnected Then .ReaderID = _readerControl.SerialNumber
                    End If

                    ' Every detail row in the dataset is forced to Modified so the detail adapter
                    ' writes all of them, including rows that were never edited. SetModified is
                    ' only allowed on Unchanged rows, so an Added or already Modified row throws
                    ' and jumps to the Catch before anything is saved.
                    For Each tRunVerifyDetail As dsCWSSnapshot.RunVerifyDetailRow In Me.DsCWSSnapshot1.RunVerifyDetail.Rows
                        tRunVerifyDetail.BeginEdit()
                        tRunVerifyDetail.SetModified()
                        tRunVerifyDetail.EndEdit()
                    Next

                    .EndEdit()
                    ' Detail rows are written before the master row, and neither count returned
                    ' is checked.
                    Me._detailTableAdapter.Update(Me.DsCWSSnapshot1.RunVerifyDetail)

                    'save using the data adaptor
                    Me._masterTableAdapter.Update(_currentMasterRow)

                    'reload the saved master record
                    Me._masterTableAdapter.FillByIdent(Me.DsCWSSnapshot1.RunVerifyMaster, _currentMasterRow.Ident)
                    ' The master table is refilled by Ident. The reference is swapped to the fresh
                    ' row only when exactly one row comes back; with zero or several rows the old
                    ' row object stays current.
                    If Me.DsCWSSnapshot1.RunVerifyMaster.Rows.Count = 1 Then
                        _currentMasterRow = CType(Me.DsCWSSnapshot1.RunVerifyMaster.Rows(0), dsCWSSnapshot.RunVerifyMasterRow)
                    End If

                    ResetControlStates()
                End With

            End If

        Catch ex As Exception
            Logger.LogWrite(Logger.LogLevel.Exception, "Something went wrong with {0} while saving a run verify detail record",
                            Me.Name, ex.ToString())
            ProgramHelpers.ShowSevereExceptionMessage()
        End Try


    End Sub

    ''' <summary>
    ''' F10 also reaches this handler, with Nothing for both arguments.
    ''' </summary>
    Private Sub OnReaderEnableClick(sender As Object,
                                       e As EventArgs) Handles btnReaderEnable.Click
        Try
            _autoResetEnabled = True
            'Update our status bar
            Me.lblStatus.Text = "Reader reset"
            RunIdle()
        Catch ex As Exception
            Logger.LogWrite(Logger.LogLevel.Exception, "Something went wrong with {0} while showing a status message",
                            Me.Name, ex.ToString())
            ProgramHelpers.ShowSevereExceptionMessage()
        End Try

    End Sub

    Private Sub CheckSessionTimeout(sender As Object,
                                    e As EventArgs) Handles tmrInactive.Tick
        Try
            Dim tIdleTime As TimeSpan = GetIdleTimeSpan()
            Dim tTimeout As TimeSpan = App.Configuration.InactivityTimeout
            ' The timeout is only enforced while an employee number is set. Calling Trim on a
            ' Nothing value would throw and end up in the Catch. The comparison is strict: with a
            ' 5-minute timeout, an idle time of 5:01 prompts for sign-in but exactly 5:00 does
            ' not.
            If Not String.IsNullOrEmpty(Globals.mEmployeeNbr.Trim()) Then
                If tIdleTime > tTimeout Then
                    Me.lblStatus.Text = "Session timed out"
                    PromptForEmployeeNumber(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            Logger.LogWrite(Logger.LogLevel.Exception,
                            "Something went wrong with {0} while checking the session timeout",
                            Me.Name, ex.ToString())
            ProgramHelpers.ShowSevereExceptionMessage()
        End Try
    End Sub

    ''' <summary>
    ''' Each key only acts when the matching button is enabled, so a shortcut can do nothing that
    ''' the button itself couldn't do at that moment. The handlers are called with Nothing for the
    ''' sender and event arguments.
    ''' </summary>
    Private Sub HandleKeyShortcuts(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F1 Then
            If Me.btnRun.Enabled Then DispatchRunMode(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F3 Then
            If Me.btnReadBadge.Enabled Then OnReadBadgeClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F4 Then
            If Me.btnVerify.Enabled Then VerifyButtonClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F5 Then
            If Me.btnScanCount.Enabled Then DispatchByScanCount(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F8 Then
            If Me.btnMenu.Enabled Then ShowDropDownMenu(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F10 Then
            If Me.btnReaderEnable.Enabled Then OnReaderEnableClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Close the form
    ''' </summary>
    ''' <param name="disposing"></param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the components
        ' throws.
        Try
            If disposing AndAlso Me._components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
