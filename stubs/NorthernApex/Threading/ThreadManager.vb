' Stand-in for the NorthernApex company library's worker-thread base class
' (NorthernApex.Threading.ThreadManager), which no registry serves.
Imports System.Threading

Namespace NorthernApex.Threading

    ''' <summary>
    ''' Runs ThreadMain on a background thread. Shutdown sets ThreadKillEvent and waits for the
    ''' thread to end; WaitForStop only waits. Start may be called again after it has stopped.
    ''' </summary>
    Public MustInherit Class ThreadManager
        Protected ReadOnly ThreadKillEvent As New ManualResetEvent(False)
        Private _thread As Thread

        Public Overridable ReadOnly Property Name As String
            Get
                Return Me.GetType().Name
            End Get
        End Property

        Protected MustOverride Sub ThreadMain()

        Public ReadOnly Property IsRunning As Boolean
            Get
                Dim worker = _thread
                Return worker IsNot Nothing AndAlso worker.IsAlive
            End Get
        End Property

        Public Sub Start()
            If IsRunning Then Return
            ThreadKillEvent.Reset()
            _thread = New Thread(AddressOf Run)
            _thread.IsBackground = True
            _thread.Name = If(String.IsNullOrEmpty(Name), Me.GetType().Name, Name)
            _thread.Start()
        End Sub

        Public Sub Startup()
            Start()
        End Sub

        ''' <summary>Asks the thread to stop and waits up to Timeout_ms; True once it has ended.</summary>
        Public Function Shutdown(Optional Timeout_ms As Integer = Timeout.Infinite) As Boolean
            ThreadKillEvent.Set()
            Return WaitForStop(Timeout_ms)
        End Function

        ''' <summary>Waits up to Timeout_ms for the thread to end; True once it has ended.</summary>
        Public Function WaitForStop(Timeout_ms As Integer) As Boolean
            Dim worker = _thread
            If worker Is Nothing OrElse worker Is Thread.CurrentThread Then Return True
            Return worker.Join(Timeout_ms)
        End Function

        Private Sub Run()
            Try
                ThreadMain()
            Catch ex As Exception
                Logger.Log(Logger.LogLevel.Critical, "{0} thread ended on an exception: {1}", _thread.Name, ex.ToString())
            End Try
        End Sub
    End Class
End Namespace
