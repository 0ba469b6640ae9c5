Imports System.Windows.Forms

''' <summary>
''' The options dialog, shown modally under Xvfb. A Windows Forms timer runs inside every modal loop:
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
        App.Configuration.StationName = "Station 7"
        App.Configuration.CabineTRACKServer = "cab-host"
        App.Configuration.SnapShtIntegratedSecurity = True
        Dim result = ShowOptions(Sub(f)
                                     Assert.Equal("Station 7", f.txtStationName.Text)
                                     Assert.Equal("cab-host", f.txtCabTrkServer.Text)
                                     Assert.True(f.chkSnapShtIntegratedSecurity.Checked)
                                     f.txtStationName.Text = "Changed"
                                     f.btnCancel.PerformClick()
                                 End Sub)
        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal("Station 7", App.Configuration.StationName)
    End Sub

    <Fact>
    Public Sub ConnectionTestAgainstAnUnreachableServerReportsFailure()
        Dim result = ShowOptions(Sub(f)
                                     f.tbcOptions.SelectedTab = f.tabDatabase
                                     f.txtCabTrkServer.Text = "127.0.0.1,1"
                                     f.chkCabTrkIntegratedSecurity.Checked = False
                                     f.btnTestCabineTRACKConnection.PerformClick()
                                     Assert.True(f.btnTestCabineTRACKConnection.Enabled)
                                     f.btnCancel.PerformClick()
                                 End Sub)
        Assert.Contains("ERROR", _captions)
        Assert.DoesNotContain("Connection Successful", _captions)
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
                        f.btnCancel.PerformClick()
                    End Sub)
        Assert.Single(_captions)
        Assert.Equal(Security.EncryptStringSHA256("new-one"), App.Configuration.AdministratorPassword)
        Dim reread As New AppConfig()
        reread.Initialize()
        Assert.Equal(Security.EncryptStringSHA256("new-one"), reread.AdministratorPassword)
    End Sub
End Class
