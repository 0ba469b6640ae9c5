''' <summary>
''' Helpers for placing windows.
''' </summary>
Friend NotInheritable Class WindowUtils

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Moves a form that lies wholly outside every screen's working area onto the screen nearest to
    ''' it, shrinking it when it is larger than that working area.
    ''' </summary>
    Public Shared Sub EnsureOnScreen(ByVal form As Form)
        If form Is Nothing OrElse form.WindowState <> FormWindowState.Normal Then Return
        Dim bounds As Rectangle = form.Bounds
        If Screen.AllScreens.Any(Function(s) s.WorkingArea.IntersectsWith(bounds)) Then Return

        Dim area As Rectangle = Screen.FromRectangle(bounds).WorkingArea
        Dim width As Integer = Math.Min(bounds.Width, area.Width)
        Dim height As Integer = Math.Min(bounds.Height, area.Height)
        Dim left As Integer = Math.Max(area.Left, Math.Min(bounds.Left, area.Right - width))
        Dim top As Integer = Math.Max(area.Top, Math.Min(bounds.Top, area.Bottom - height))
        form.Bounds = New Rectangle(left, top, width, height)
    End Sub

End Class
