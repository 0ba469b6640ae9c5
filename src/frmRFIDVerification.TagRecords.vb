' Records RFID tag reads against the current verification run held in _currentMasterRow.
' VerifyTagRecord first uses HasDetailRecords to ask the database whether the tag's serial number
' was already read. A repeat read raises an andon warning and lists the tag. A new read becomes a
' detail row saved through _detailTableAdapter, and the master row's GoodScans is then incremented
' and saved through _masterTableAdapter. FillDetailRows loads one tag's detail rows into the same
' RunVerifyDetail table, and exceptions are logged rather than raised.
Partial Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

    Private Function VerifyTagRecord(ByVal tag As NorthernApex.CabineTRACK.AWC.IAWCTag) As Boolean
        ' Returns False on an early exit, a repeat read, a failed save or an exception.
        VerifyTagRecord = False
        Try
            'Function returns True if tag is verified
            'False if tag fails verification

            If _currentMasterRow Is Nothing Then
                Exit Function
            End If

            ' A master row with Ident zero or below cannot own detail rows, so the read is
            ' ignored.
            If _currentMasterRow.Ident <= 0 Then
                Exit Function
            End If

            ' The duplicate check uses SerialNumber converted to Long, the same value stored below
            ' as UniqueID.
            If HasDetailRecords(CLng(tag.SerialNumber)) Then

                lblStatus.Text = "Tag has already been verified"
                lblTagPreviouslyRead.BackColor = Color.Red
                lblTagPreviouslyRead.ForeColor = Color.White

                VerifyMasterRow()

                _andonError = AndonError.TagReRead

                tmrResetAndon.Enabled = True

                RunReadTags()

                ' A new item is appended each time, so the andon list grows by one per repeat
                ' read.
                If _lastListItem IsNot Nothing Then _lastListItem = Nothing
                _lastListItem = New ListViewItem(tag.EPC & " - " & tag.TID)

                If _lastListItem IsNot Nothing Then
                    lstAndons.Items.Add(_lastListItem)
                End If

            Else

                ' The row is added to the table before Update so the adapter treats it as new and
                ' inserts it.
                Dim EpcDetailRow As dsCWSSnapshot.RunVerifyDetailRow = Me.DsCWSSnapshot1.RunVerifyDetail.NewRunVerifyDetailRow()
                EpcDetailRow.BeginEdit()
                EpcDetailRow.MstrIdent = _currentMasterRow.Ident
                EpcDetailRow.R1RN11 = _currentMasterRow.R1RN11
                EpcDetailRow.ItemNumber = _currentMasterRow.R1BTPN
                EpcDetailRow.StationID = tag.Antenna
                EpcDetailRow.TagID = tag.EPC.Trim
                EpcDetailRow.ProcCode = CByte(tag.Status)
                EpcDetailRow.PlantCode = tag.Plant
                EpcDetailRow.SerialNumber = tag.Sequence
                EpcDetailRow.UniqueID = CLng(tag.SerialNumber)
                EpcDetailRow.UserID = CInt(Globals.mEmployeeNbr)
                EpcDetailRow.TimeStamp = Now
                EpcDetailRow.EndEdit()
                Me.DsCWSSnapshot1.RunVerifyDetail.Rows.Add(EpcDetailRow)

                ' Update returns the number of rows affected, so anything but 1 means the insert
                ' failed and GoodScans is left unchanged.
                If _detailTableAdapter.Update(EpcDetailRow) <> 1 Then
                    'should never happen
                    MsgBox("Error updating database", MsgBoxStyle.Critical, "Error")
                Else
                    ' Marks the saved row unchanged so a later Update does not insert it again.
                    Me.DsCWSSnapshot1.RunVerifyDetail.AcceptChanges()
                    If Me.DsCWSSnapshot1.RunVerifyDetail.Rows.Count > 0 Then
                        UpdateControlStates()
                    End If

                    ' The shown count is the rows now in RunVerifyDetail, not GoodScans.
                    lblCount.Text = String.Format(lblCount.Tag, Me.DsCWSSnapshot1.RunVerifyDetail.Rows.Count, _currentMasterRow.QtyNeeded)

                    My.Computer.Audio.Play(My.Resources.Pass, AudioPlayMode.Background)

                    _currentMasterRow.BeginEdit()
                    _currentMasterRow.GoodScans += 1
                    _currentMasterRow.EndEdit()

                    ' If this save fails, the detail row is already stored while GoodScans in the
                    ' database stays one behind.
                    If _masterTableAdapter.Update(_currentMasterRow) <> 1 Then
                        MsgBox("Error updating verification run", MsgBoxStyle.Critical, "Error")
                    Else
                        VerifyTagRecord = True
                    End If
                End If

            End If
        Catch ex As Exception
            NorthernApex.Logger.Write(NorthernApex.Logger.LogLevel.Error, "Error in {0}: {1}", Me.Name, ex.Message)
        End Try
    End Function

    Private Function HasDetailRecords(ByVal epcNumber As Long) As Boolean
        HasDetailRecords = False
        Try
            ' A null result counts as zero, so the tag is taken as unread.
            Dim detailRows As Integer? = _detailTableAdapter.ScalarQueryUniqueID(epcNumber)

            If detailRows.GetValueOrDefault > 0 Then
                HasDetailRecords = True
            End If
        Catch ex As Exception
            ' On an error the tag is also treated as not yet read.
            NorthernApex.Logger.Write(NorthernApex.Logger.LogLevel.Error, "Error in {0}: {1}", Me.Name, ex.Message)
        End Try

    End Function


    Private Sub FillDetailRows(ByVal tag As NorthernApex.CabineTRACK.AWC.IAWCTag)
        Try
            ' Loads only the rows whose UniqueID matches this tag's serial number.
            _detailTableAdapter.FillByUniqueID(Me.DsCWSSnapshot1.RunVerifyDetail, CLng(tag.SerialNumber))
        Catch ex As Exception
            NorthernApex.Logger.Write(NorthernApex.Logger.LogLevel.Error, "Error in {0}: {1}", Me.Name, ex.Message)
        End Try

    End Sub

End Class
