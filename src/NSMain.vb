''' <summary>
''' Start-up switches the program host reads.
''' </summary>
Friend NotInheritable Class NSMain

    Private Sub New()
    End Sub

    ''' <summary>True shows the splash screen while the program starts.</summary>
    Public Shared ShowSplash As Boolean = True

End Class
