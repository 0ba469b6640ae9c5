Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The options dialog through the main window's options path (ApplyConfiguration: the password
''' prompt, then frmOptions) on the main window the program makes (frmRFIDVerification.Instance),
''' under Xvfb. A Windows Forms timer runs inside every modal loop: it types the password into the
''' prompt, plays the test's steps on the options dialog and closes each message box the code shows
''' (Mono's message boxes are forms too), noting its caption. The database tests use the SQL Server
''' stand-in. In the main window's collection: the main window and the settings are shared.
''' </summary>
<Collection("Main window")>
Public Class OptionsDialogTests
    Implements IClassFixture(Of SqlServerStandInFixture)

    Private ReadOnly _server As SqlServerStandInFixture
    Private ReadOnly _captions As New List(Of String)

    Public Sub New(server As SqlServerStandInFixture)
        _server = server
    End Sub

    ''' <summary>Runs the main window's options with Password; True when the options dialog opened.</summary>
    Private Function OpenOptions(Password As String, Optional Steps As Action(Of frmOptions) = Nothing) As Boolean
        Dim opened = False
        Dim failure As Exception = Nothing
        Dim deadline = DateTime.Now.AddSeconds(120)
        Using main = frmRFIDVerification.Instance, timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each open In Application.OpenForms.Cast(Of Form).ToList()
                        If open.GetType().Name = "MessageBoxForm" Then
                            _captions.Add(open.Text)
                            open.Close()
                        ElseIf DateTime.Now > deadline Then
                            failure = New TimeoutException("The options path did not end: " & open.Text)
                            open.Close()
                        ElseIf TypeOf open Is frmEnterPassword AndAlso open.Visible AndAlso open.Tag Is Nothing Then
                            open.Tag = "typed"
                            DirectCast(open, frmEnterPassword).txtPassword.Text = Password
                            DirectCast(open, frmEnterPassword).btnOK.PerformClick()
                        ElseIf TypeOf open Is frmOptions AndAlso open.Visible AndAlso Not opened Then
                            opened = True
                            ' Run outside the tick: Mono does not tick a timer again while its handler runs.
                            open.BeginInvoke(New MethodInvoker(
                                Sub()
                                    Try
                                        Dim play = If(Steps, Sub(f) f.btnCancel.PerformClick())
                                        play(DirectCast(open, frmOptions))
                                    Catch ex As Exception
                                        failure = ex
                                        open.Close()
                                    End Try
                                End Sub))
                        End If
                    Next
                End Sub
            timer.Start()
            GetType(frmRFIDVerification).GetMethod("ApplyConfiguration", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {main, EventArgs.Empty})
        End Using
        If failure IsNot Nothing Then Throw New Exception("A step failed", failure)
        Return opened
    End Function

    <Fact>
    Public Sub OpensOnlyForTheAdministratorPasswordShowsTheSettingsAndCancelChangesNothing()
        App.Configuration.PlantName = "Plant 7"
        App.Configuration.RG900_TxPower_dBm = 21.5
        App.Configuration.VerboseLoggingEnabled = True
        Assert.False(OpenOptions("wrong"))
        Assert.Equal({"Incorrect Password."}, _captions)

        Assert.True(OpenOptions("admin", Sub(f)
                                             Assert.Equal("Plant 7", f.cboPlant.Text)
                                             Assert.Equal(21.5.ToString(), f.txtRG900Power.Text)
                                             Assert.True(f.cbEnableVerboseLogging.Checked)
                                             f.cboPlant.Text = "Changed"
                                             f.btnCancel.PerformClick()
                                         End Sub))
        Assert.Equal("Plant 7", App.Configuration.PlantName)
    End Sub

    <Fact>
    Public Sub PasswordChangeNeedsAMatchingConfirmationAndIsAskedForNextTime()
        Assert.True(OpenOptions("admin", Sub(f)
                                             f.tbcOptions.SelectedTab = f.tabSecurity
                                             f.txtCurrentPassword.Text = "admin"
                                             f.txtNewPassword1.Text = "new-one"
                                             f.txtNewPassword2.Text = "new-two"
                                             f.btnSetNewPassword.PerformClick()
                                             Assert.Equal(Security.EncryptStringSHA256("admin"), App.Configuration.AdministratorPassword)
                                             f.txtNewPassword2.Text = "new-one"
                                             f.btnSetNewPassword.PerformClick()
                                             f.btnOK.PerformClick()
                                         End Sub))
        Assert.Single(_captions)
        Dim reread As New AppConfig()
        reread.Initialize()
        Assert.Equal(Security.EncryptStringSHA256("new-one"), reread.AdministratorPassword)
        Try
            Assert.False(OpenOptions("admin"))
            Assert.True(OpenOptions("new-one"))
        Finally
            App.Configuration.AdministratorPassword = Security.EncryptStringSHA256("admin")
            App.Configuration.Write()
        End Try
    End Sub

    <Fact>
    Public Sub ConnectionTestsSucceedAgainstTheDatabaseAndReportAWrongPasswordOrAnUnreachableServer()
        _server.UseForSettings()
        Assert.True(OpenOptions("admin", Sub(f)
                                             f.tbcOptions.SelectedTab = f.tabDatabase
                                             Assert.Equal(_server.Server, f.txtCabTrkServer.Text)
                                             f.btnTestCabineTRACKConnection.PerformClick()
                                             f.txtSnapShtPassword.Text = "wrong"
                                             f.btnSQLTest.PerformClick()
                                             ' Nothing listens on port 1: the client retries until its 30 s connect timeout.
                                             f.txtCabTrkServer.Text = "127.0.0.1,1"
                                             f.btnTestCabineTRACKConnection.PerformClick()
                                             f.btnCancel.PerformClick()
                                         End Sub))
        ' Closing asks about the changed, untested snapshot connection.
        Assert.Equal({"Connection Successful", "ERROR", "ERROR", ""}, _captions)
        Assert.Equal(_server.Server, App.Configuration.CabineTRACKServer)
    End Sub
End Class
