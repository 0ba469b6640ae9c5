Imports System.Windows.Forms

''' <summary>
''' The options dialog, shown modally under Xvfb (directly until the main window's options path,
''' ApplyConfiguration, is in the build). A Windows Forms timer runs inside every modal loop:
''' it plays the test's steps on the dialog and closes each message box the code shows (Mono's
''' message boxes are forms too), noting its caption.
''' </summary>
Public Class OptionsDialogTests

    Private ReadOnly _captions As New List(Of String)

    ''' <summary>Shows the dialog, runs Steps once it is up, and returns how it closed.</summary>
    Private Function ShowOptions(Steps As Action(Of frmOptions)) As DialogResult
        Using dialog As New frmOptions(Nothing, False), timer As New Timer With {.Interval = 50}
            Dim started = False
            AddHandler timer.Tick, Sub()
                                       For Each open In Application.OpenForms.Cast(Of Form).ToList()
                                           If open.GetType().Name.Contains("MessageBox") Then
                                               _captions.Add(open.Text)
                                               open.Close()
                                           End If
                                       Next
                                       If Not started AndAlso dialog.Visible Then
                                           started = True
                                           ' Run outside the tick: Mono does not tick a timer again while its handler runs.
                                           dialog.BeginInvoke(Steps, dialog)
                                       End If
                                   End Sub
            timer.Start()
            Return dialog.ShowDialog()
        End Using
    End Function

    <Fact>
    Public Sub ShowsTheSettingsAndCancelChangesNothing()
        App.Configuration.PlantName = "Plant 7"
        App.Configuration.RG900_TxPower_dBm = 21.5
        App.Configuration.VerboseLoggingEnabled = True
        Dim result = ShowOptions(Sub(f)
                                     Assert.Equal("Plant 7", f.cboPlant.Text)
                                     Assert.Equal(21.5.ToString(), f.txtRG900Power.Text)
                                     Assert.True(f.cbEnableVerboseLogging.Checked)
                                     f.cboPlant.Text = "Changed"
                                     f.btnCancel.PerformClick()
                                 End Sub)
        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal("Plant 7", App.Configuration.PlantName)
    End Sub

    <Fact>
    Public Sub ConnectionTestAgainstAnUnreachableServerReportsFailure()
        Dim result = ShowOptions(Sub(f)
                                     f.tbcOptions.SelectedTab = f.tabDatabase
                                     f.txtCabTrkServer.Text = "127.0.0.1,1"
                                     f.chkCabTrkIntegratedSecurity.Checked = False
                                     f.btnTestCabineTRACKConnection.PerformClick()
                                     f.btnOK.PerformClick()
                                 End Sub)
        Assert.Equal(DialogResult.OK, result)
        ' The failure's message box, then the closing prompt for the untested connection.
        Assert.Equal({"ERROR", ""}, _captions)
    End Sub

    <Fact>
    Public Sub PasswordChangeNeedsAMatchingConfirmationAndIsSaved()
        App.Configuration.AdministratorPassword = Security.EncryptStringSHA256("admin")
        ShowOptions(Sub(f)
                        f.tbcOptions.SelectedTab = f.tabSecurity
                        f.txtCurrentPassword.Text = "admin"
                        f.txtNewPassword1.Text = "new-one"
                        f.txtNewPassword2.Text = "new-two"
                        f.btnSetNewPassword.PerformClick()
                        Assert.Equal(Security.EncryptStringSHA256("admin"), App.Configuration.AdministratorPassword)
                        f.txtNewPassword2.Text = "new-one"
                        f.btnSetNewPassword.PerformClick()
                        f.btnOK.PerformClick()
                    End Sub)
        Assert.Single(_captions)
        Assert.Equal(Security.EncryptStringSHA256("new-one"), App.Configuration.AdministratorPassword)
        Dim reread As New AppConfig()
        reread.Initialize()
        Assert.Equal(Security.EncryptStringSHA256("new-one"), reread.AdministratorPassword)
        App.Configuration.AdministratorPassword = Security.EncryptStringSHA256("admin")
        App.Configuration.Write()
    End Sub
End Class
