' Verify click reads tags, warns and stops if the current master row's result is unacceptable,
' otherwise saves offline and closes the form.
Imports NorthernApex.CabineTRACK.CWS.Comm
Imports NorthernApex.Logger

Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

    ' CWS DATA

    Private Sub VerifyButtonClick(sender As System.Object, e As System.EventArgs) Handles btnVerify.Click
        Try
            RunReadTags()

            ' With no current master row the check is skipped and saving proceeds.
            If (Not _currentMasterRow Is Nothing) AndAlso Not ValidResultIsAcceptable(_currentMasterRow) Then
                MsgBox(My.Resources.MessageNoVerification, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            SaveVerificationOffline()
            Me.Close()
        Catch ex As Exception
            ' Errors are logged only, so the form stays open.
            LogException(ex, String.Format("frmRVB {0}", System.Reflection.MethodBase.GetCurrentMethod.Name))
        End Try
    End Sub

End Class
