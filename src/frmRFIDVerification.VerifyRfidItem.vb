' Turns a scanned RFID buffer into a packet and records its run number, item, quantity and
' warehouse in a row that is never added to the RFIDP1L1 table. It then loads the verification
' master record for that run number. If one record exists, a run marked OPEN by a different
' operator is rejected. The same operator moves the run to VERIFYING. Its GoodScans counter is
' reset from the detail rows, and verification starts, or restarts after a Yes for a VERIFIED run.
' If no record exists, an OPEN record is inserted and reloaded. The shared fields _rfidP1L1Row and
' _currentMasterRow carry this state into VerifyMaster, ProcessVerification and
' UpdateControlStates.
Imports NorthernApex
Imports NorthernApex.CabineTRACK.CWS
Imports NorthernApex.RFID
Imports NorthernApex.RTFID
Imports NorthernApex.CabineTRACK.CWS.WS
Imports NorthernApex.CabineTRACK.CWS.Comm
Imports NorthernApex.ItemMaint
Imports NorthernApex.CabineTRACK

Partial Public Class frmRFIDVerification
    Inherits Form

#Region "Event - Process RFID BUffer"
    Private Sub VerifyRfidItem(ByVal RFIDBuffer As String)
        Try
            Dim rfidPkt As CWSRFIDRecord = Nothing
            Dim RFIDExpired As Boolean = False
            Dim RFIDLifeCycle As DateTime = DateTime.MinValue
            ' Clearing the field first leaves it Nothing after a failed conversion, instead of
            ' keeping the previous scan's values.
            _rfidP1L1Row = Nothing

            ' Only rfidPkt is read after this call; RFIDExpired and RFIDLifeCycle are not used
            ' anywhere in this method.
            If (cvtCWSToRFIDPacket(_coreClient, RFIDBuffer, rfidPkt, RFIDExpired, RFIDLifeCycle)) Then
                _rfidP1L1Row = DsCWSSnapshot1.RFIDP1L1.NewRFIDP1L1Row()
                _rfidP1L1Row.BeginEdit()
                _rfidP1L1Row.R1RN11 = rfidPkt.MasterRunNumber
                _rfidP1L1Row.R1BTPN = rfidPkt.ItemNumber
                _rfidP1L1Row.R1QTY = CDec(rfidPkt.Quantity)
                _rfidP1L1Row.R1WH = rfidPkt.WareHouse
                _rfidP1L1Row.EndEdit()

                SetRunMode(RunModes.Verify)

                ' Only a count of exactly one or exactly zero is handled below; two or more
                ' matching rows fall through both branches untouched.
                _masterTableAdapter.FillByR1RN11(DsCWSSnapshot1.RunVerifyMaster, _rfidP1L1Row.R1RN11)

                If DsCWSSnapshot1.RunVerifyMaster.Rows.Count = 1 Then
                    _currentMasterRow = CType(DsCWSSnapshot1.RunVerifyMaster.Rows(0), dsCWSSnapshot.RunVerifyMasterRow)
                    Dim operatorNumber As String = ""

                    ' With no reader control or no employee number, the operator stays "", so any
                    ' run with an OpenedBy value is treated as another user's.
                    If _readerControl IsNot Nothing AndAlso Not String.IsNullOrEmpty(Globals.mEmployeeNbr) Then
                        operatorNumber = Globals.mEmployeeNbr
                    End If

                    If UCase(Trim(_currentMasterRow.Status)) = "OPEN" Then
                        If Not _currentMasterRow.IsOpenedByNull() Then
                            ' Both sides are trimmed, so trailing spaces in the stored OpenedBy
                            ' value do not block the same operator from resuming.
                            If Trim(operatorNumber) <> Trim(_currentMasterRow.OpenedBy) Then
                                ' the run is already being verified by another user
                                DsCWSSnapshot1.RunVerifyMaster.Clear()
                                _currentMasterRow = Nothing
                                ResetControlStates()
                                lblStatus.Text = String.Concat("Run is being verified by another user: ", _rfidP1L1Row.R1RN11)
                                Return
                            End If

                            _currentMasterRow.BeginEdit()
                            _currentMasterRow.Status = "VERIFYING"
                            _currentMasterRow.EndEdit()
                            ' After the update the table is refilled, which replaces the in-memory
                            ' row, so _currentMasterRow has to be re-read from the fresh table.
                            _masterTableAdapter.Update(_currentMasterRow)
                            _masterTableAdapter.FillByR1RN11(DsCWSSnapshot1.RunVerifyMaster, _rfidP1L1Row.R1RN11)

                            If DsCWSSnapshot1.RunVerifyMaster.Rows.Count = 1 Then
                                _currentMasterRow = CType(DsCWSSnapshot1.RunVerifyMaster.Rows(0), dsCWSSnapshot.RunVerifyMasterRow)
                            End If
                        End If
                    End If

                    ' Null counters are set to 0 in memory so the comparison with the detail count
                    ' can run; they are saved only if that resync triggers an update.
                    If _currentMasterRow.IsBadScansNull() Then
                        _currentMasterRow.BadScans = 0
                    End If

                    If _currentMasterRow.IsGoodScansNull() Then
                        _currentMasterRow.GoodScans = 0
                    End If

                    _detailTableAdapter.FillByMstrIdent(DsCWSSnapshot1.RunVerifyDetail, _currentMasterRow.Ident)

                    ' The label Tag holds the format string: {0} is the detail row count and {1} the
                    ' tag quantity. With 3 rows and quantity 10, "{0} / {1}" becomes "3 / 10".
                    lblCount.Text = String.Format(lblCount.Tag, DsCWSSnapshot1.RunVerifyDetail.Rows.Count, _rfidP1L1Row.R1QTY)

                    ' GoodScans follows the detail row count: 3 detail rows against a stored 2
                    ' sets it to 3, saves it, and AcceptChanges marks the row unchanged.
                    If DsCWSSnapshot1.RunVerifyDetail.Rows.Count <> _currentMasterRow.GoodScans Then
                        _currentMasterRow.GoodScans = DsCWSSnapshot1.RunVerifyDetail.Rows.Count
                        _masterTableAdapter.Update(_currentMasterRow)
                        _currentMasterRow.AcceptChanges()
                    End If

                    ' Unlike the trimmed, upper-cased test above, these comparisons are exact; an
                    ' OPEN run whose OpenedBy is null matches neither branch and is not started.
                    If _currentMasterRow.Status = "VERIFYING" Then
                        VerifyMaster()
                        lblStatus.Text = "Verifying..."
                    ElseIf _currentMasterRow.Status = "VERIFIED" Then
                        lblStatus.Text = "This run has already been verified. Verify it again?"

                        Using response As New frmUserResponse()
                            response.Message = "This run has already been verified. Verify it again?"
                            response.MessageLevel = frmUserResponse.MessageType.Information
                            response.ScreenType = frmUserResponse.ResponseType.YesNo
                            If response.ShowDialog() = DialogResult.Yes Then
                                VerifyMaster()
                                lblStatus.Text = "Verifying..."
                                System.Windows.Forms.Cursor.Current = Cursors.Default
                            Else
                                ' Declining drops the loaded run, but ProcessVerification and
                                ' UpdateControlStates still run afterwards.
                                DsCWSSnapshot1.RunVerifyMaster.Clear()
                                _currentMasterRow = Nothing
                                ResetControlStates()
                            End If
                        End Using

                        System.Windows.Forms.Cursor.Current = Cursors.Default
                    End If

                ElseIf DsCWSSnapshot1.RunVerifyMaster.Rows.Count = 0 Then
                    ' no master record for this run yet, so create one
                    Dim newRow As dsCWSSnapshot.RunVerifyMasterRow = DsCWSSnapshot1.RunVerifyMaster.NewRunVerifyMasterRow()
                    newRow.BeginEdit()
                    newRow.R1RN11 = _rfidP1L1Row.R1RN11
                    newRow.R1BTPN = _rfidP1L1Row.R1BTPN
                    ' CInt rounds half to even, so a quantity of 2.5 gives 2 and 3.5 gives 4.
                    newRow.QtyNeeded = CInt(_rfidP1L1Row.R1QTY)
                    newRow.GoodScans = 0
                    newRow.BadScans = 0
                    newRow.R1WH = _rfidP1L1Row.R1WH
                    newRow.Status = "OPEN"
                    ' OpenedBy is set only when a reader control exists and an employee number is
                    ' present; otherwise it stays null.
                    newRow.SetOpenedByNull()
                    newRow.OpenDateTime = Now
                    newRow.TimeStamp = Now

                    If _readerControl IsNot Nothing Then
                        If Not String.IsNullOrEmpty(Globals.mEmployeeNbr) Then
                            newRow.OpenedBy = Globals.mEmployeeNbr
                        End If
                    End If

                    newRow.EndEdit()
                    DsCWSSnapshot1.RunVerifyMaster.Rows.Add(newRow)

                    ' Update returns the number of rows written, so 0 means the insert did not
                    ' happen; after the message the table is still reloaded.
                    If _masterTableAdapter.Update(DsCWSSnapshot1.RunVerifyMaster) = 0 Then
                        MsgBox("Unable to save the run.", MsgBoxStyle.Critical, "RFID Verification")
                    End If

                    _masterTableAdapter.FillByR1RN11(DsCWSSnapshot1.RunVerifyMaster, _rfidP1L1Row.R1RN11)

                    If DsCWSSnapshot1.RunVerifyMaster.Rows.Count = 1 Then
                        _currentMasterRow = CType(DsCWSSnapshot1.RunVerifyMaster.Rows(0), dsCWSSnapshot.RunVerifyMasterRow)
                        ' A new run starts at zero scans, so a tag quantity of 10 shows "0 / 10"
                        ' with a "{0} / {1}" format.
                        lblCount.Text = String.Format(Trim(lblCount.Tag), "0", _rfidP1L1Row.R1QTY)
                        lblStatus.Text = "Verifying..."
                    End If
                End If

            Else
                ' Couldn't convert it, so tell the user
                lblStatus.Text = String.Concat("Invalid RFID tag: ", RFIDBuffer)
            End If

            ' This runs for invalid tags too, and on every path except the early return for
            ' another user's run or an exception.
            ProcessVerification()
            UpdateControlStates()

        Catch ex As Exception
            ' Only the exception message is logged, prefixed with the form name; the error is not
            ' shown to the user or rethrown.
            Logger.Log(Logger.LogLevel.Error, "{0}.VerifyRfidItem: {1}", Me.Name, ex.Message)
        End Try
    End Sub
#End Region

End Class
