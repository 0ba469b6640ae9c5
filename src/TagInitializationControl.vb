''' <summary>
''' The main window's tag initialization step. ProcessTags shows the step while tags are being
''' initialized and hides it again.
''' </summary>
Public Class TagInitializationControl
    Inherits UserControl

    Private ReadOnly _caption As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Text = "Tag initialization"}

    Public Sub New()
        Me.Controls.Add(_caption)
        Me.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>True shows the step in front of the other controls; False hides it.</summary>
    Public Sub ProcessTags(ByVal active As Boolean)
        Me.Visible = active
        If active Then Me.BringToFront()
    End Sub

End Class
