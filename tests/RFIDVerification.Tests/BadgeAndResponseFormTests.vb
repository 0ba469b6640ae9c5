Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Drives the badge, run-number and response dialogs as the program shows them (ShowDialog).
''' The steps run on the dialog's thread one after another; message boxes are closed as they open
''' and their captions returned. Xvfb has no window manager, so the test raises the activation a
''' window manager would give, and keys are posted to the focused control as X would deliver them.
''' </summary>
Public Class BadgeAndResponseFormTests

    ''' <summary>
    ''' Shows the form modally and drives it from a 50 ms WinForms timer whose Tick runs on the
    ''' dialog's own message loop. Each tick first closes every open message box and records its
    ''' caption. Only on a tick that found no box does it queue the next step. It returns the
    ''' captions in the order the boxes were found. The form is never closed here once the steps run
    ''' out: the code under test or the last step must close it, or the 10 s deadline ends the test.
    ''' </summary>
    Private Shared Function Play(form As Form, ParamArray steps As Action()) As List(Of String)
        Dim captions As New List(Of String)
        Dim failure As Exception = Nothing
        ' A step that opens a message box blocks inside that box's modal loop while ticks keep
        ' firing; busy stops the next step from starting until the blocked step has returned.
        Dim nextStep = 0, busy = False, timedOut = False
        Dim deadline = DateTime.Now.AddSeconds(10)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim boxes = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    For Each box In boxes
                        captions.Add(box.Text)
                        box.Close()
                    Next
                    ' The deadline is checked after the boxes are closed, so a late box is still
                    ' recorded before the form is shut.
                    If DateTime.Now > deadline Then
                        timedOut = True
                        form.Close()
                    ElseIf boxes.Count = 0 AndAlso Not busy AndAlso form.Visible AndAlso nextStep < steps.Length Then
                        Dim current = steps(nextStep)
                        nextStep += 1
                        busy = True
                        ' BeginInvoke queues the step as its own message on the form's thread, so
                        ' it runs after this tick handler has returned rather than inside it.
                        form.BeginInvoke(New MethodInvoker(
                            Sub()
                                Try
                                    current()
                                Catch ex As Exception
                                    ' The exception is kept and the form is closed so that
                                    ' ShowDialog returns; it is rethrown on the test thread below,
                                    ' wrapped so that the original stays as the inner exception.
                                    failure = ex
                                    form.Close()
                                Finally
                                    ' Cleared even when the step throws, so a failed step does not
                                    ' leave busy set.
                                    busy = False
                                End Try
                            End Sub))
                    End If
                End Sub
            timer.Start()
            form.ShowDialog()
        End Using
        ' A failure is reported before a timeout, so a step that throws shows its own exception.
        If failure IsNot Nothing Then Throw New Exception("A step failed", failure)
        If timedOut Then Throw New TimeoutException("The dialog did not close by itself")
        Return captions
    End Function

    ''' <summary>
    ''' Calls the protected Form.OnActivated through reflection, so the form's Activated handlers
    ''' run as if the window had been activated.
    ''' </summary>
    Private Shared Sub Activate(form As Form)
        GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' RequestType is set before the form is shown; these tests use "IDU_LOGON", "IDU_GETRUN" and
    ''' "IDU_BADGE".
    ''' </summary>
    Private Shared Function Badge(requestType As String) As frmReadBadge
        Return New frmReadBadge With {.RequestType = requestType}
    End Function

    ''' <summary>
    ''' The six-digit entry is submitted with Enter, and the form closes itself; if it did not, Play
    ''' would time out. No message box opens, the number is stored in Globals.mEmployeeNbr, and the
    ''' form reports EmployeeLoggedIn. The Cancel button's state is read after the activation step,
    ''' which shows that a logon request disables Cancel.
    ''' </summary>
    <Fact>
    Public Sub ValidBadgeSignsTheOperatorInAndCloses()
        ' Globals is shared by every test, so the employee number is reset before it is checked.
        Globals.mEmployeeNbr = ""
        Dim cancelEnabled = True
        Using f = Badge("IDU_LOGON")
            Dim boxes = Play(f, Sub() Activate(f),
                             Sub()
                                 cancelEnabled = f.btnCancel.Enabled
                                 f.txtBadgeNumber.Text = "123456"
                                 Press(f.txtBadgeNumber, Keys.Enter)
                             End Sub)
            Assert.Empty(boxes)
            Assert.Equal("123456", Globals.mEmployeeNbr)
            Assert.Equal(frmReadBadge.ReadBadgeStatus.EmployeeLoggedIn, f.ReadBadgeResult)
            Assert.False(cancelEnabled)
        End Using
    End Sub

    ''' <summary>
    ''' A five-digit entry and a six-character entry that contains a letter are each refused with
    ''' two boxes, both captioned "Invalid Run". The text box is emptied, no employee number is
    ''' stored, and the form stays open, so the last step records the state and closes the form
    ''' itself.
    ''' </summary>
    <Fact>
    Public Sub BadgeOfWrongLengthOrNotDigitsIsRefusedAndTheFormStaysOpen()
        Globals.mEmployeeNbr = ""
        For Each entry In {"12345", "12A456"}
            Dim result As frmReadBadge.ReadBadgeStatus, text As String = Nothing, open = False
            Using f = Badge("IDU_LOGON")
                Dim boxes = Play(f, Sub() Activate(f),
                                 Sub()
                                     f.txtBadgeNumber.Text = entry
                                     f.btnOK.PerformClick()
                                 End Sub,
                                 Sub()
                                     ' The state is read inside a step, because after Play returns
                                     ' the form has been closed and Visible no longer shows
                                     ' whether it stayed open.
                                     result = f.ReadBadgeResult : text = f.txtBadgeNumber.Text : open = f.Visible
                                     f.Close()
                                 End Sub)
                Assert.Equal({"Invalid Run", "Invalid Run"}, boxes)
            End Using
            Assert.True(open, entry)
            Assert.Equal(frmReadBadge.ReadBadgeStatus.EmployeeLogInFailed, result)
            Assert.Equal("", text)
            Assert.Equal("", Globals.mEmployeeNbr)
        Next
    End Sub

    ''' <summary>
    ''' An entry of two spaces counts as empty. For "IDU_GETRUN" the caption is "Read Badge - No Run
    ''' Number" and the status is WaitingForRunNbr; for "IDU_LOGON" they are "Read Badge - No Badge"
    ''' and WaitingForID.
    ''' </summary>
    <Fact>
    Public Sub EmptyEntryAsksAgainForTheKindOfNumberRequested()
        For Each request In {"IDU_LOGON", "IDU_GETRUN"}
            Dim result As frmReadBadge.ReadBadgeStatus, open = False
            Using f = Badge(request)
                Dim boxes = Play(f, Sub() Activate(f),
                                 Sub()
                                     f.txtBadgeNumber.Text = "  "
                                     Press(f.txtBadgeNumber, Keys.Enter)
                                 End Sub,
                                 Sub()
                                     result = f.ReadBadgeResult : open = f.Visible
                                     f.Close()
                                 End Sub)
                Assert.Equal({If(request = "IDU_GETRUN", "Read Badge - No Run Number", "Read Badge - No Badge")}, boxes)
            End Using
            Assert.True(open)
            Assert.Equal(If(request = "IDU_GETRUN", frmReadBadge.ReadBadgeStatus.WaitingForRunNbr, frmReadBadge.ReadBadgeStatus.WaitingForID), result)
        Next
    End Sub

    ''' <summary>
    ''' " R-77 " is trimmed to "R-77" and accepted even though it has a letter and a hyphen, so the
    ''' length and digit rules do not apply to a run-number request. The employee number set before
    ''' the test is left untouched.
    ''' </summary>
    <Fact>
    Public Sub RunNumberRequestReturnsTheRunWithoutTheBadgeChecks()
        Globals.mEmployeeNbr = "111111"
        Using f = Badge("IDU_GETRUN")
            Dim boxes = Play(f, Sub() Activate(f),
                             Sub()
                                 f.txtBadgeNumber.Text = " R-77 "
                                 Press(f.txtBadgeNumber, Keys.Enter)
                             End Sub)
            Assert.Empty(boxes)
            Assert.Equal("R-77", f.mRunNbr)
        End Using
        Assert.Equal("111111", Globals.mEmployeeNbr)
    End Sub

    ''' <summary>
    ''' Cancel on a run-number request clears f.mRunNbr and Globals.mRunNumber but keeps the
    ''' employee number; cancel on a badge request clears Globals.mEmployeeNbr.
    ''' </summary>
    <Fact>
    Public Sub CancelClearsTheNumberRequested()
        Globals.mRunNumber = "RUN1"
        Globals.mEmployeeNbr = "222222"
        Using f = Badge("IDU_GETRUN")
            Play(f, Sub() Activate(f),
                 Sub()
                     f.txtBadgeNumber.Text = "RUN2"
                     f.btnCancel.PerformClick()
                 End Sub)
            Assert.Equal(frmReadBadge.ReadBadgeStatus.Cancelled, f.ReadBadgeResult)
            Assert.Equal("", f.mRunNbr)
            Assert.Equal("", Globals.mRunNumber)
            Assert.Equal("222222", Globals.mEmployeeNbr)
        End Using
        Using f = Badge("IDU_BADGE")
            Play(f, Sub() Activate(f), Sub() f.btnCancel.PerformClick())
        End Using
        Assert.Equal("", Globals.mEmployeeNbr)
    End Sub

    ''' <summary>
    ''' NORTHERNAPEX_SCANNER points the scanner at a temporary file whose lines arrive as scans. Had
    ''' the line already in the file been submitted, the form would have closed before the later
    ''' steps and Play would have timed out. So only the line appended after the second activation
    ''' reaches the box and is submitted.
    ''' </summary>
    <Fact>
    Public Sub ScanArrivesInTheBoxAndIsSubmitted()
        Dim scans = Path.GetTempFileName()
        File.WriteAllText(scans, "999999" & vbLf)
        Environment.SetEnvironmentVariable("NORTHERNAPEX_SCANNER", scans)
        Globals.mEmployeeNbr = ""
        Try
            Dim first As NorthernApex.Zebra.BarcodeEngine.BarcodeEngine = Nothing
            Using f = Badge("IDU_LOGON")
                ' Activated again, the form drops the connection it made before.
                Dim boxes = Play(f, Sub() Activate(f), Sub() first = f.BCScanner, Sub() Activate(f),
                                 Sub() File.AppendAllText(scans, "654321" & vbLf))
                Assert.Empty(boxes)
                Assert.Equal("654321", f.txtBadgeNumber.Text)
            End Using
            ' The scanner taken after the first activation reports it is not connected, so the
            ' second activation replaced that connection.
            Assert.False(first.IsScannerConnected(1))
            Assert.Equal("654321", Globals.mEmployeeNbr)
        Finally
            ' The variable and the file are removed so that later tests do not find the scanner
            ' file.
            Environment.SetEnvironmentVariable("NORTHERNAPEX_SCANNER", Nothing)
            File.Delete(scans)
        End Try
    End Sub

    ''' <summary>
    ''' Each screen type is answered once by its button and once by key presses. Item4 is both the
    ''' expected DialogResult and, cast to MsgBoxResult, the expected UserResponse; the cast holds
    ''' because the two enumerations share these values.
    ''' </summary>
    <Fact>
    Public Sub ResponseDialogAnswersByButtonAndByKeyForEachScreenType()
        ' A key only counts on its own screen: H is ignored on the Yes/No screen.
        Dim cases = {
            (frmUserResponse.ResponseType.YesNo, "btnHoldYes", New Keys() {}, DialogResult.Yes),
            (frmUserResponse.ResponseType.YesNo, "", {Keys.H, Keys.N}, DialogResult.No),
            (frmUserResponse.ResponseType.ShipHold, "btnShipNo", New Keys() {}, DialogResult.No),
            (frmUserResponse.ResponseType.ShipHold, "", {Keys.H}, DialogResult.Yes),
            (frmUserResponse.ResponseType.Cancel, "btnCancel", New Keys() {}, DialogResult.Cancel),
            (frmUserResponse.ResponseType.Cancel, "", {Keys.C}, DialogResult.Cancel),
            (frmUserResponse.ResponseType.OKOnly, "btnOKOnly", New Keys() {}, DialogResult.OK),
            (frmUserResponse.ResponseType.OKOnly, "", {Keys.O}, DialogResult.OK)}
        For Each c In cases
            ' Only the case that expects No uses the Critical level, so the background check
            ' covers both levels: red for Critical, green for Information.
            Dim critical = c.Item4 = DialogResult.No
            Dim back = Color.Empty
            Using f As New frmUserResponse With {.ScreenType = c.Item1, .Message = "Continue?",
                    .MessageLevel = If(critical, frmUserResponse.MessageType.Critical, frmUserResponse.MessageType.Information)}
                Play(f, Sub()
                            back = f.BackColor
                            If c.Item2 <> "" Then
                                CType(f.Controls(c.Item2), Button).PerformClick()
                            Else
                                For Each key In c.Item3
                                    ' Keys go to the focused control, or to the form itself when
                                    ' no control has focus.
                                    Press(If(f.ActiveControl, CType(f, Control)), key)
                                Next
                            End If
                        End Sub)
                Assert.Equal(c.Item4, f.DialogResult)
                Assert.Equal(CType(c.Item4, MsgBoxResult), f.UserResponse)
            End Using
            Assert.Equal(If(critical, Color.Red, Color.Green), back)
        Next
    End Sub
End Class
