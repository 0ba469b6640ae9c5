''' <summary>
''' Messages the program shows in more than one place.
''' </summary>
Friend NotInheritable Class ProgramHelpers

    Private Sub New()
    End Sub

    ''' <summary>Tells the operator that something failed badly and that the log has the details.</summary>
    Public Shared Sub ShowSevereExceptionMessage()
        MessageBox.Show("A severe error occurred. The details are in the log. If this happens again, please notify your supervisor.",
                        AppConfig.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
