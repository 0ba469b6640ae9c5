' Stand-in for the NorthernApex company library's client of the plant's CabineTRACK Core service
' (NorthernApex.CabineTRACK.CWS.Comm.CoreClientControl), which no registry serves and whose server
' cannot be had here. Instead of sending, it appends each observation to an observations file that
' a person can read: NORTHERNAPEX_OBSERVATIONS names it, by default observations.log beside the
' NorthernApex log.
Imports System.IO
Imports System.Threading
Imports LogLevel = NorthernApex.Logger.LogLevel

Namespace NorthernApex.CabineTRACK.CWS.Comm

    ''' <summary>
    ''' Connected while its thread runs, a Core server is named and the observations file can be
    ''' written; the thread checks this again every CheckInterval_ms and reports each change through
    ''' ConnectionStatusChanged.
    ''' </summary>
    Public Class CoreClientControl
        Inherits Global.NorthernApex.Threading.ThreadManager

        Public Delegate Sub ConnectionStatusChangedDelegate(Sender As Object, Status As Boolean)
        Public Event ConnectionStatusChanged As ConnectionStatusChangedDelegate

        Public Const CheckInterval_ms As Integer = 5000

        Private ReadOnly _lock As New Object
        Private _connected As Boolean
        Private _observationsFile As String

        Public ReadOnly Property Server As String
        ''' <summary>Kept for the Core service; the stand-in does not use the database.</summary>
        Public ReadOnly Property ConnectionString As String
        Public ReadOnly Property Host As String

        Public Sub New(Server As String, ConnectionString As String, Host As String)
            Me.Server = If(Server, String.Empty).Trim()
            Me.ConnectionString = ConnectionString
            Me.Host = If(Host, String.Empty)
        End Sub

        ''' <summary>The file observations are appended to; NORTHERNAPEX_OBSERVATIONS names it.</summary>
        Public Property ObservationsFile As String
            Get
                If String.IsNullOrEmpty(_observationsFile) Then
                    Dim fromEnv = Environment.GetEnvironmentVariable("NORTHERNAPEX_OBSERVATIONS")
                    If Not String.IsNullOrEmpty(fromEnv) Then Return fromEnv
                    Dim logFolder = Path.GetDirectoryName(Path.GetFullPath(Global.NorthernApex.Logger.Logger.LogFile))
                    Return Path.Combine(logFolder, "observations.log")
                End If
                Return _observationsFile
            End Get
            Set(value As String)
                _observationsFile = value
            End Set
        End Property

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return _connected
            End Get
        End Property

        Protected Overrides Sub ThreadMain()
            Try
                Do
                    SetConnected(CanConnect())
                Loop Until ThreadKillEvent.WaitOne(CheckInterval_ms)
            Finally
                SetConnected(False)
            End Try
        End Sub

        ''' <summary>
        ''' Disconnect drops the connection now, RaiseStatus reports that drop, and StopThread asks
        ''' the thread to end (WaitForStop then waits for it).
        ''' </summary>
        Public Sub StopClient(Disconnect As Boolean, RaiseStatus As Boolean, StopThread As Boolean)
            If Disconnect Then SetConnected(False, RaiseStatus)
            If StopThread Then ThreadKillEvent.Set()
        End Sub

        ''' <summary>
        ''' Appends the observation to ObservationsFile; False when it was not taken (not connected,
        ''' no observation, or the file could not be written).
        ''' </summary>
        Public Function SendSecureObservation(Observation As TagObservation) As Boolean
            If Observation Is Nothing Then Return False
            If Not _connected Then
                Global.NorthernApex.Logger.Logger.Log(LogLevel.Warning, "Core {0} not connected; observation not sent: {1}", Server, Observation)
                Return False
            End If
            Dim line = String.Format("{0} Server={1} Host={2}", Observation, Server, Host)
            Try
                SyncLock _lock
                    File.AppendAllText(ObservationsFile, line & Environment.NewLine)
                End SyncLock
                Return True
            Catch ex As Exception
                Global.NorthernApex.Logger.Logger.Log(LogLevel.Error, "Observation not written to {0}: {1}", ObservationsFile, ex.Message)
                SetConnected(False)
                Return False
            End Try
        End Function

        Private Function CanConnect() As Boolean
            If Server.Length = 0 Then Return False
            Try
                Dim target = Path.GetFullPath(ObservationsFile)
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                SyncLock _lock
                    Using New FileStream(target, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                    End Using
                End SyncLock
                Return True
            Catch ex As Exception
                Global.NorthernApex.Logger.Logger.Log(LogLevel.Warning, "Core {0}: observations file {1} cannot be written: {2}", Server, ObservationsFile, ex.Message)
                Return False
            End Try
        End Function

        Private Sub SetConnected(Status As Boolean, Optional Notify As Boolean = True)
            SyncLock _lock
                If _connected = Status Then Return
                _connected = Status
            End SyncLock
            Global.NorthernApex.Logger.Logger.Log(LogLevel.Info, "Core {0} {1}", Server, If(Status, "connected", "disconnected"))
            If Notify Then RaiseEvent ConnectionStatusChanged(Me, Status)
        End Sub
    End Class
End Namespace
