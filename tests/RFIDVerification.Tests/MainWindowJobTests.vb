Imports System.Drawing
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The main window's jobs, each started from the button, menu item, key or timer the program joins
''' it to, with the program started as its entry point starts it (the splash screen left out) on a
''' thread of its own. The test works the window and its dialogs on that thread; message boxes are
''' closed as they open and their captions kept.
''' </summary>
<Collection("Main window")>
Public Class MainWindowJobTests

    Private Class Program
        Implements IDisposable

        Public Main As frmRFIDVerification
        Public Thread As Thread
        Public Failure As Exception

        ''' <summary>Closes the main window, if still open, and waits for the program to end.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Message boxes and dialogs left open are closed first, the latest first.
            For Each f In Enumerable.Reverse(OpenForms().Where(Function(x) x IsNot Main AndAlso x.Visible).ToList())
                Try
                    f.Invoke(New MethodInvoker(AddressOf f.Close))
                Catch ex As Exception
                End Try
            Next
            If Thread.IsAlive AndAlso Not Main.IsDisposed Then
                Try
                    ' Mono's ContextMenuStrip does not join the form's components, so the form does
                    ' not dispose the menu; once shown, its text box would be finalized off the
                    ' window's thread, after the display may be gone.
                    Main.Invoke(New MethodInvoker(AddressOf Main.cmsMenu.Dispose))
                    Main.BeginInvoke(New MethodInvoker(AddressOf Main.Close))
                Catch ex As Exception
                End Try
            End If
            Thread.Join(10000)
        End Sub
    End Class

    Private Shared Function Start() As Program
        NSMain.ShowSplash = False
        Globals.mEmployeeNbr = ""
        Dim p As New Program
        p.Thread = New Thread(Sub()
                                  Try
                                      Global.App.Singletons.WinFormsAppHost.Main(New String() {})
                                  Catch ex As Exception
                                      p.Failure = ex
                                  End Try
                              End Sub)
        p.Thread.SetApartmentState(ApartmentState.STA)
        p.Thread.IsBackground = True
        p.Thread.Start()
        p.Main = WaitFor(Function() OpenForms().OfType(Of frmRFIDVerification)().FirstOrDefault(Function(f) f.IsHandleCreated AndAlso f.Visible), 30)
        Return p
    End Function

    Private Shared Function Boxes() As List(Of Form)
        Return OpenForms().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToList()
    End Function

    ''' <summary>Polls until the answer is something (True, not empty), for at most the seconds given.</summary>
    Private Shared Function WaitFor(Of T)(answer As Func(Of T), Optional seconds As Integer = 10) As T
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do
            Dim found = answer()
            If found IsNot Nothing AndAlso Not found.Equals(False) AndAlso Not found.Equals("") Then Return found
            If DateTime.Now > deadline Then Throw New TimeoutException("waited in vain for " & GetType(T).Name)
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>The dialog of that type once it is shown.</summary>
    Private Shared Function Dialog(Of T As Form)() As T
        Return WaitFor(Function() OpenForms().OfType(Of T)().FirstOrDefault(Function(f) f.Visible))
    End Function

    ''' <summary>Closes the next message box and gives its caption.</summary>
    Private Shared Function CloseBox() As String
        Dim box = WaitFor(Function() Boxes().FirstOrDefault())
        Dim caption = box.Text
        box.Invoke(New MethodInvoker(AddressOf box.Close))
        Return caption
    End Function

    ''' <summary>Runs the step on the window's thread and waits for it.</summary>
    Private Shared Function Ui(Of T)(c As Control, read As Func(Of T)) As T
        Return CType(c.Invoke(read), T)
    End Function

    ''' <summary>Runs the step on the window's thread and waits for it.</summary>
    Private Shared Sub Run(c As Control, [step] As Action)
        c.Invoke([step])
    End Sub

    ''' <summary>Starts the step on the window's thread without waiting: it may open a dialog.</summary>
    Private Shared Sub Post(c As Control, [step] As Action)
        c.BeginInvoke([step])
    End Sub

    ''' <summary>
    ''' The badge dialog once shown, with the activation a window manager would give it (Xvfb has
    ''' none): the dialog sets up its scanner there.
    ''' </summary>
    Private Shared Function BadgeDialog() As frmReadBadge
        Dim f = Dialog(Of frmReadBadge)()
        Run(f, Sub() GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty}))
        Return f
    End Function

    ''' <summary>Enters the text in the open badge dialog and presses its OK.</summary>
    Private Shared Sub Enter(badge As frmReadBadge, text As String)
        Post(badge, Sub()
                        badge.txtBadgeNumber.Text = text
                        badge.btnOK.PerformClick()
                    End Sub)
    End Sub

    <Fact>
    Public Sub MenuKeySignInAndLogout()
        Dim scans = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("NORTHERNAPEX_SCANNER", scans)
        Try
            Using p = Start()
                Dim main = p.Main
                ' The scanner's connection event reached the status bar at load.
                Assert.StartsWith("Scanner: Simulated scanner", Ui(main, Function() main.tsslBCScanner.Text))
                Assert.Equal(Color.LimeGreen, Ui(main, Function() main.tsslBCScanner.BackColor))

                ' F8 opens the menu only while the Menu button is enabled.
                Run(main, Sub() main.btnMenu.Enabled = False)
                Press(main.btnRun, Keys.F8)
                Thread.Sleep(500)
                Assert.False(Ui(main, Function() main.cmsMenu.Visible))
                Run(main, Sub() main.btnMenu.Enabled = True)
                Press(main.btnRun, Keys.F8)
                WaitFor(Function() Ui(main, Function() main.cmsMenu.Visible))

                ' Sign In / Out asks for a badge; an empty entry is refused, a badge signs in.
                Post(main, Sub() main.mnuSignInOut.PerformClick())
                Dim badge = BadgeDialog()
                Enter(badge, "")
                Assert.Equal("Read Badge - No Badge", CloseBox())
                Enter(badge, "123456")
                WaitFor(Function() Ui(main, Function() main.tsOperator.Text) = "Operator: 123456")
                Assert.True(Ui(main, Function() main.btnLogout.Enabled))

                ' Print is offered for a complete run only, and withdrawn for the next run.
                Dim printFor = Function(status As String) Ui(main,
                    Function()
                        Dim row = main.DsCWSSnapshot1.RunVerifyMaster.NewRunVerifyMasterRow()
                        row.R1RN11 = "R1001" : row.Status = status
                        GetType(frmRFIDVerification).GetField("_currentMasterRow", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, row)
                        GetType(frmRFIDVerification).GetMethod("UpdateControlStates", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, Type.EmptyTypes, Nothing).Invoke(main, Nothing)
                        Return main.btnPrint.Enabled
                    End Function)
                Assert.True(printFor("Complete"))
                Assert.False(printFor("OPEN"))
                Run(main, Sub() GetType(frmRFIDVerification).GetField("_currentMasterRow", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, Nothing))

                ' Logout signs the operator out and asks for the next one.
                Post(main, Sub() main.btnLogout.PerformClick())
                badge = BadgeDialog()
                Assert.Equal("Employee: ", Ui(main, Function() main.mnutxtEmployee.Text))
                Enter(badge, "654321")
                WaitFor(Function() Ui(main, Function() main.tsOperator.Text) = "Operator: 654321")
                Assert.Empty(Boxes())
            End Using
        Finally
            Environment.SetEnvironmentVariable("NORTHERNAPEX_SCANNER", Nothing)
            File.Delete(scans)
        End Try
    End Sub

    <Fact>
    Public Sub BarcodeButtonRefusesAnUnreadableRunThenAsksOnceForTheBadge()
        Using p = Start()
            Dim main = p.Main
            Post(main, Sub() main.btnReadBadge.PerformClick())
            Dim run = BadgeDialog()
            Assert.Equal("Verify Using Barcode", run.Text)
            Enter(run, "R1001|ITEM-7")
            WaitFor(Function() Ui(main, Function() main.lblStatus.Text) = "Invalid RFID tag: R1001|ITEM-7")

            ' The read-badge timer then asks for the operator's badge, once.
            Dim badge = BadgeDialog()
            Assert.Equal("IDU_LOGON", badge.RequestType)
            Thread.Sleep(500)
            Assert.Single(OpenForms().OfType(Of frmReadBadge)())
            Enter(badge, "123456")
            WaitFor(Function() Ui(main, Function() main.tsOperator.Text) = "Operator: 123456")
            Thread.Sleep(500)
            Assert.Empty(OpenForms().OfType(Of frmReadBadge)())
            Assert.Empty(Boxes())
        End Using
    End Sub

    <Fact>
    Public Sub OptionsAskForTheAdministratorPasswordAndOpenRunsShowsItsList()
        App.Configuration.AdministratorPassword = Security.EncryptStringSHA256("wire-test")
        App.Configuration.Write()
        Try
            Using p = Start()
                Dim main = p.Main
                ' A wrong password is refused with a message and no options dialog.
                Post(main, Sub() main.mnuOptions.PerformClick())
                Dim password = Dialog(Of frmEnterPassword)()
                Post(password, Sub()
                                   password.txtPassword.Text = "wire-tset"
                                   password.btnOK.PerformClick()
                               End Sub)
                Assert.Equal("Incorrect Password.", CloseBox())
                Thread.Sleep(300)
                Assert.Empty(OpenForms().OfType(Of frmOptions)())

                Post(main, Sub() main.cmdAdministration.PerformClick())
                password = Dialog(Of frmEnterPassword)()
                Post(password, Sub()
                                   password.txtPassword.Text = "wire-test"
                                   password.btnOK.PerformClick()
                               End Sub)
                Dim options = Dialog(Of frmOptions)()
                Run(options, AddressOf options.Close)
                WaitFor(Function() Not OpenForms().OfType(Of frmOptions)().Any())

                ' Open Runs shows its dialog; the list itself stops on the hidden query.
                Post(main, Sub() main.mnuOpenRuns.PerformClick())
                Dim runs = Dialog(Of frmOpenRuns)()
                Assert.StartsWith("The open runs could not be read", WaitFor(Function() Ui(runs, Function() runs.lblInfo.Text)))
                Run(runs, AddressOf runs.Close)
                Assert.Empty(Boxes())
            End Using
        Finally
            App.Configuration.AdministratorPassword = Security.EncryptStringSHA256("admin")
            App.Configuration.Write()
        End Try
    End Sub

    <Fact>
    Public Sub ReaderResetAndTheBlinkingReadIndicator()
        Using p = Start()
            Dim main = p.Main
            Dim colours As New HashSet(Of Color)
            For i = 1 To 12
                colours.Add(Ui(main, Function() main.lblReadIndicator.BackColor))
                Thread.Sleep(100)
            Next
            Assert.Contains(Color.Red, colours)
            Assert.Contains(Color.Yellow, colours)

            ' F10 acts only while the Reader Reset button is enabled.
            Run(main, Sub() main.btnReaderEnable.Enabled = False)
            Press(main.btnRun, Keys.F10)
            Thread.Sleep(500)
            Assert.Equal("", Ui(main, Function() main.lblStatus.Text))
            Run(main, Sub() main.btnReaderEnable.Enabled = True)
            Press(main.btnRun, Keys.F10)
            WaitFor(Function() Ui(main, Function() main.lblStatus.Text) = "Reader reset")
            Assert.True(Ui(main, Function() main.heartbeatTimer.Enabled))
            Assert.Empty(Boxes())
        End Using
    End Sub

    <Fact>
    Public Sub ATagErrorStaysUntilItsTimerRunsOutAndAnAndonUntilPicked()
        Using p = Start()
            Dim main = p.Main
            Dim tags As New List(Of NorthernApex.RFID.ThingMagic.C1G2.RFIDTag) From {
                New NorthernApex.RFID.ThingMagic.C1G2.RFIDTag(New UShort() {&H3008, 1, 2}),
                New NorthernApex.RFID.ThingMagic.C1G2.RFIDTag(New UShort() {&H3008, 1, 3})}
            Run(main, Sub()
                          main.tmrAutoReset.Interval = 700
                          Dim mode = GetType(frmRFIDVerification).GetField("_runMode", BindingFlags.NonPublic Or BindingFlags.Instance)
                          mode.SetValue(main, [Enum].Parse(mode.FieldType, "Verify"))
                          GetType(frmRFIDVerification).GetMethod("OnRfidTagsRead", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {Nothing, tags})
                      End Sub)
            Assert.Equal(Color.Black, Ui(main, Function() main.lblMultipleTags.BackColor))
            Assert.Equal(2, Ui(main, Function() main.lvMultiTags.Items.Count))
            WaitFor(Function() Ui(main, Function() main.lblMultipleTags.BackColor = SystemColors.Control), 5)
            Assert.False(Ui(main, Function() main.tmrAutoReset.Enabled))
            Assert.Equal("", Ui(main, Function() main.lblVerificationStatus.Text))

            ' An operator's andon is cleared by picking it in the andon list.
            Run(main, Sub()
                          Dim andon = GetType(frmRFIDVerification).GetField("_andonError", BindingFlags.NonPublic Or BindingFlags.Instance)
                          andon.SetValue(main, [Enum].Parse(andon.FieldType, "Quality_Hold"))
                          main.lblAndonQualityHold.BackColor = Color.Red
                          main.pnlAndon.Visible = True
                          main.lstAndonErrors.Items.Add("Quality Hold")
                          main.lstAndonErrors.SelectedIndex = 0
                      End Sub)
            Assert.Equal(SystemColors.Control, Ui(main, Function() main.lblAndonQualityHold.BackColor))
            Assert.False(Ui(main, Function() main.pnlAndon.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub ExitAndVerifyWithNoRunCloseTheProgram()
        For Each close As Action(Of frmRFIDVerification) In {
                Sub(main As frmRFIDVerification) Post(main, Sub() main.mnuExit.PerformClick()),
                Sub(main As frmRFIDVerification) Press(main.btnRun, Keys.F4)}
            Using p = Start()
                Dim core = GetType(frmRFIDVerification).GetField("_coreClient", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim client = CType(core.GetValue(p.Main), NorthernApex.CabineTRACK.CWS.Comm.CoreClientControl)
                Assert.True(client.IsRunning)
                close(p.Main)
                Assert.True(p.Thread.Join(10000), "the program did not end")
                Assert.Null(p.Failure)
                ' Closing shut the Core client down.
                Assert.True(WaitFor(Function() Not client.IsRunning))
            End Using
        Next
    End Sub

End Class
