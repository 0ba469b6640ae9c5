' Handles one batch of RFID tag reads on the verification form by restarting the read timeout and
' then branching on how many tags arrived. Several tags raise a multiple-tags error: each is
' listed, reported as an observation and followed by a master-row check. A single tag is tested in
' turn for being an AWC tag, for being a run badge while auto-reset is on, for belonging to the
' current run and for a quantity mismatch before its record is verified. Error branches set the
' andon error, highlight a label, restart reading and start the auto-reset timer, and any
' exception is only logged.
Imports NorthernApex.CabineTRACK.CWS.Comm
Imports NorthernApex.Logger
Imports Westwind.Utilities

Partial Public Class frmRFIDVerification
    Inherits Form

    Private Sub VerifyTags(ByVal tags As List(Of NorthernApex.RFID.ThingMagic.C1G2.RFIDTag))
        Try

            ' An empty batch leaves early, before the timers are touched, so the running timeout
            ' is not extended; a Nothing list throws here and ends up in the Catch.
            If tags.Count = 0 Then Exit Sub

            ' Turning the timer off and on again restarts its interval, so the timeout counts from
            ' this read.
            tmrReadTimeout.Enabled = False
            tmrReadTimeout.Enabled = True

            If tags.Count > 1 Then

                lblApresTagRead.Text = "Total: " & tags.Count
                lblVerificationStatus.Text = "Multiple Tags in Field"
                lblMultipleTags.BackColor = Color.Black
                lblMultipleTags.ForeColor = Color.White

                Me._andonError = AndonError.MultipleTags

                For Each pTag As NorthernApex.RFID.ThingMagic.C1G2.RFIDTag In tags

                    ' TryCast gives Nothing for payloads that are not AWC tags, and those get a
                    ' single-column row holding the EPC text.
                    Dim awcTag As NorthernApex.CabineTRACK.AWC.IAWCTag = TryCast(pTag.EPCData, NorthernApex.CabineTRACK.AWC.IAWCTag)

                    If Me._lastListItem IsNot Nothing Then

                        Me._lastListItem = Nothing

                    End If

                    If awcTag IsNot Nothing Then

                        ' The columns are WM number, a blank second column and the AWC value.
                        Me._lastListItem = New ListViewItem(New String() {awcTag.EPC_WMNumber, "", awcTag.AWC})

                    Else

                        Me._lastListItem = New ListViewItem(New String() {pTag.EPCData.ToString()})

                    End If

                    If Me._lastListItem IsNot Nothing Then

                        ' add listview item
                        lvMultiTags.Items.Add(Me._lastListItem)

                    End If

                    ' An observation is built for every tag in the field, including non-AWC ones,
                    ' and is sent only when CreateObservation returns one.
                    Dim tObs As TagObservation = TagObservation.CreateObservation(advantIDHelper.registerManager(), pTag.EPCData.ToString(), App.Configuration.StationName, 1, 0, TagObservation.ObservationType.RAILCAR)

                    If tObs IsNot Nothing Then
                        Me._coreClient.SendSecureObservation(tObs)
                    End If

                    ' The master row is rechecked once per tag, inside the loop.
                    VerifyMasterRow()

                Next

                ' Reading is restarted once, after all the tags have been handled.
                RunReadTags()

                tmrAutoReset.Enabled = True

            ElseIf tags.Count = 1 Then

                tmrReadTimeout.Enabled = False
                tmrReadTimeout.Enabled = True

                Dim rfidTag As NorthernApex.RFID.ThingMagic.C1G2.RFIDTag = tags(0)

                Dim tag As NorthernApex.CabineTRACK.AWC.IAWCTag = TryCast(rfidTag.EPCData, NorthernApex.CabineTRACK.AWC.IAWCTag)

                If tag Is Nothing Then

                    lblApresTagRead.Text = "No Awc Tag found"
                    lblVerificationStatus.Text = "Tag is not an AWC tag"
                    lblBlankTag.BackColor = Color.Black
                    lblBlankTag.ForeColor = Color.White

                    VerifyMasterRow()

                    tmrAutoReset.Enabled = True

                    RunReadTags()

                    Me._andonError = AndonError.BlankTag

                ElseIf Me._autoResetEnabled Then

                    ' While auto-reset is enabled, a single AWC tag is treated as a run badge.
                    ' Clearing the flag means the next read goes through the run checks unless the
                    ' flag is set again.
                    RunReadTags()

                    Me._autoResetEnabled = False

                    ' CLng throws if the serial cannot be converted, and the Catch then logs it.
                    ' By that point the flag has already been cleared and reading restarted.
                    If VerifyRunBadge(CLng(tag.SerialNumber)) Then
                        lblVerificationStatus.Text = "Run badge accepted"
                    Else
                        lblVerificationStatus.Text = "Run badge not recognized"
                    End If

                    tmrAutoReset.Enabled = True

                Else

                    ' The AWC is appended to the label's existing trimmed text, so the text builds
                    ' up across reads.
                    lblApresTagRead.Text = lblApresTagRead.Text.Trim() & tag.AWC

                    ' The comparison ignores case and surrounding spaces, so " ab12 " matches
                    ' "AB12". It needs _rfidP1L1Row to be set, otherwise the exception goes to the
                    ' Catch.
                    If tag.EPC_WMNumber.Trim().ToUpper() <> Me._rfidP1L1Row.R1BTPN.Trim().ToUpper() Then

                        lblVerificationStatus.Text = "Item does not belong to the current run"
                        lblIncorrectDoor.BackColor = Color.Black
                        lblIncorrectDoor.ForeColor = Color.White

                        VerifyMasterRow()

                        Me._andonError = AndonError.IncorrectDoor

                        tmrAutoReset.Enabled = True

                        If Me._lastListItem IsNot Nothing Then

                            Me._lastListItem = Nothing

                        End If

                        Me._lastListItem = New ListViewItem(New String() {tag.EPC_WMNumber, "", tag.AWC})

                        If Me._lastListItem IsNot Nothing Then

                            ' add listview item
                            lvMultiTags.Items.Add(Me._lastListItem)

                        End If

                        RunReadTags()

                        Dim tObs As TagObservation = TagObservation.CreateObservation(advantIDHelper.registerManager(), rfidTag.EPCData.ToString(), App.Configuration.StationName, 1, 0, TagObservation.ObservationType.RAILCAR)

                        If tObs IsNot Nothing Then

                            Me._coreClient.SendSecureObservation(tObs)

                        End If

                    ElseIf tag.ExpectedQuantity <> tag.Quantity Then

                        ' With Quantity 3 and ExpectedQuantity 4, this shows "EOT Mismatch: RFID
                        ' read 3 of 4 - please verify".
                        lblVerificationStatus.Text = String.Format("EOT Mismatch: RFID read {0} of {1}", tag.Quantity, tag.ExpectedQuantity) & " - please verify"
                        lblTagError.BackColor = Color.Black
                        lblTagError.ForeColor = Color.White

                        Me._andonError = AndonError.TagError

                        RunReadTags()

                        Dim tObs As TagObservation = TagObservation.CreateObservation(advantIDHelper.registerManager(), rfidTag.EPCData.ToString(), App.Configuration.StationName, 1, 0, TagObservation.ObservationType.RAILCAR)

                        If tObs IsNot Nothing Then

                            Me._coreClient.SendSecureObservation(tObs)

                        End If

                        ' ShowDialog blocks until the operator closes it, so the cursor reset, the
                        ' auto-reset timer and the list row only follow after that.
                        Using uRes As New frmUserResponse
                            uRes.Message = String.Format("EOT Mismatch: RFID read {0} of {1}", tag.Quantity, tag.ExpectedQuantity) & " - please verify"
                            uRes.MessageLevel = frmUserResponse.MessageType.Critical
                            uRes.ScreenType = frmUserResponse.ResponseType.YesNo
                            uRes.ShowDialog()
                        End Using

                        System.Windows.Forms.Cursor.Current = Cursors.Default

                        tmrAutoReset.Enabled = True

                        If Me._lastListItem IsNot Nothing Then
                            Me._lastListItem = Nothing
                        End If

                        Me._lastListItem = New ListViewItem(New String() {tag.EPC_WMNumber, "", tag.AWC})

                        If Me._lastListItem IsNot Nothing Then

                            ' add listview item
                            lvMultiTags.Items.Add(Me._lastListItem)

                        End If

                    ElseIf Me._tagManager.UpsertTag(tag.SerialNumber) <> TagManagerRetCode.DupOrError Then

                        ' The record is only checked when the tag manager counts this serial (a new
                        ' tag or a re-read after its timeout). Otherwise a matching tag changes nothing.
                        VerifyTagRecord(tag)

                    End If

                End If

            End If

        Catch ex As Exception

            ' Only the exception message is logged, along with the form's ToString, and the
            ' exception is not rethrown to the caller.
            Logger.Log(NorthernApex.Logger.LogLevel.Critical, "A Critical Exception Occurred in {0}: {1}", Me.ToString, ex.Message)

        End Try
    End Sub


End Class
