' Stand-in for the NorthernApex company library's CWS database constants and shared log writer
' (NorthernApex.CWS.DBConstants and mLog), which no registry serves.
Namespace NorthernApex.CWS

    Public Class DBConstants
        Public Const DEFAULT_FAILED As Boolean = False
        Public Const DEFAULT_SUCCEEDED As Boolean = True
        Public Const DEFAULT_ENABLE_VALUE As Integer = 1
        Public Const DEFAULT_DISABLE_VALUE As Integer = 0
        Public Const DEFAULT_DEBUG_LEVEL As Global.NorthernApex.Logger.LogLevel = Global.NorthernApex.Logger.LogLevel.Debug
    End Class

    ''' <summary>The CWS code's log: writes through NorthernApex.Logger.</summary>
    Public Module CWSLog
        Public ReadOnly mLog As New Global.NorthernApex.Logger.LogWriter
    End Module
End Namespace
