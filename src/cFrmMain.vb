''' <summary>
''' Registry names of the main window (read with GetSetting under AppConfig.ApplicationName).
''' </summary>
Friend NotInheritable Class cFrmMain
    ''' <summary>The registry section holding the Debug flag.</summary>
    Friend Const sRegDebugSN As String = "Settings"
End Class
