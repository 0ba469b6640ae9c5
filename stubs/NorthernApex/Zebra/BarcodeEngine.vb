' Stand-in for the NorthernApex company library's Zebra barcode scanner engine
' (NorthernApex.Zebra.BarcodeEngine), which no registry serves and whose scanner is not here.
' It finds one scanner only when NORTHERNAPEX_SCANNER names a text file: each line appended to that
' file while the scanner is connected is a scan, raised as BarcodeRead on a worker thread (for
' example `echo 123456 >> /tmp/scans.txt`). Without the setting it finds no scanner.
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace NorthernApex.Zebra.BarcodeEngine

    Public Enum USBHostMode
        KeyboardInput
        SNAPI
    End Enum

    Public Class scanner
        Private ReadOnly _name As String
        Friend Connected As Boolean
        Friend Scanning As Boolean

        Friend Sub New(id As Integer, name As String)
            ScannerID = id
            _name = name
        End Sub

        Public ReadOnly Property ScannerID As Integer

        Public Overrides Function ToString() As String
            Return _name
        End Function
    End Class

    Public Class BarcodeScanData
        Private ReadOnly _text As String

        Public Sub New(Text As String)
            _text = Text
        End Sub

        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

    Public Class BarcodeEngine
        Implements IDisposable

        Public Const SourceSetting As String = "NORTHERNAPEX_SCANNER"
        Private Const PollMs As Integer = 100

        Public Delegate Sub ScannerConnectionChangeDelegate(Scanner As scanner, Connected As Boolean)
        Public Delegate Sub BarcodeReadDelegate(Scanner As scanner, Data As BarcodeScanData)

        Public Event ScannerConnectionChange As ScannerConnectionChangeDelegate
        Public Event BarcodeRead As BarcodeReadDelegate

        Private ReadOnly _lock As New Object
        Private _source As String
        Private _offset As Long
        Private _timer As Timer

        Public ReadOnly Property Scanners As New List(Of scanner)
        ''' <summary>The scanners keyed by ScannerID, counted from 1.</summary>
        Public ReadOnly Property ExternalInputs As New Dictionary(Of Integer, scanner)
        ''' <summary>Scans that arrived while nothing listened to BarcodeRead.</summary>
        Public ReadOnly Property WorkOrderQueue As New Queue(Of BarcodeScanData)

        ''' <summary>Looks for scanners again and returns how many there are.</summary>
        Public Function getScannerCount() As Integer
            SyncLock _lock
                Dim source = Environment.GetEnvironmentVariable(SourceSetting)
                If String.IsNullOrEmpty(source) Then
                    If Scanners.Count > 0 Then Disconnect()
                    Scanners.Clear()
                    ExternalInputs.Clear()
                ElseIf Scanners.Count = 0 OrElse source <> _source Then
                    Scanners.Clear()
                    ExternalInputs.Clear()
                    Dim found As New scanner(1, "Simulated scanner (" & Path.GetFileName(source) & ")")
                    Scanners.Add(found)
                    ExternalInputs.Add(found.ScannerID, found)
                End If
                _source = source
                Return Scanners.Count
            End SyncLock
        End Function

        Public Function ExternalInputCount() As Integer
            Return ExternalInputs.Count
        End Function

        ''' <summary>Connects the scanner; its scans are raised from then on.</summary>
        Public Function Connect(ScannerID As Integer, Mode As USBHostMode, Silent As Boolean, Permanent As Boolean) As Boolean
            Dim found = Find(ScannerID)
            If found Is Nothing Then Return False
            SetConnected(found, True)
            found.Scanning = True
            Return True
        End Function

        ''' <summary>Switching the host mode restarts the scanner, which connects it.</summary>
        Public Sub SwitchHostMode(ScannerID As Integer, Mode As USBHostMode, Silent As Boolean, Permanent As Boolean)
            Connect(ScannerID, Mode, Silent, Permanent)
        End Sub

        Public Function IsScannerConnected(ScannerID As Integer) As Boolean
            Dim found = Find(ScannerID)
            Return found IsNot Nothing AndAlso found.Connected
        End Function

        Public Sub StartHandsFreeScan(ScannerID As Integer)
            Dim found = Find(ScannerID)
            If found Is Nothing Then Return
            SetConnected(found, True)
            found.Scanning = True
        End Sub

        Public Sub StopHandsFreeScan(ScannerID As Integer)
            Dim found = Find(ScannerID)
            If found IsNot Nothing Then found.Scanning = False
        End Sub

        Public Sub ResetScanner(ScannerID As Integer)
            Dim found = Find(ScannerID)
            If found Is Nothing Then Return
            SetConnected(found, False)
            SetConnected(found, True)
        End Sub

        ''' <summary>Drops waiting scans and lets every connected scanner scan again.</summary>
        Public Sub prepareForScanning()
            Flush()
            For Each s In Scanners.ToArray()
                If s.Connected Then s.Scanning = True
            Next
        End Sub

        Public Sub Flush()
            SyncLock _lock
                WorkOrderQueue.Clear()
            End SyncLock
        End Sub

        Public Function CloseScanner(ScannerID As Integer) As Boolean
            Dim found = Find(ScannerID)
            If found Is Nothing Then Return False
            SetConnected(found, False)
            Return True
        End Function

        ''' <summary>Disconnects every scanner.</summary>
        Public Sub Disconnect()
            For Each s In Scanners.ToArray()
                SetConnected(s, False)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
        End Sub

        Private Function Find(ScannerID As Integer) As scanner
            Return Scanners.FirstOrDefault(Function(s) s.ScannerID = ScannerID)
        End Function

        Private Sub SetConnected(s As scanner, connected As Boolean)
            SyncLock _lock
                If s.Connected = connected Then Return
                s.Connected = connected
                If Not connected Then s.Scanning = False
                Dim anyConnected = Scanners.Any(Function(x) x.Connected)
                If anyConnected AndAlso _timer Is Nothing Then
                    ' Only lines written after the connection are scans.
                    _offset = If(File.Exists(_source), New FileInfo(_source).Length, 0)
                    _timer = New Timer(AddressOf Poll, Nothing, PollMs, PollMs)
                ElseIf Not anyConnected AndAlso _timer IsNot Nothing Then
                    _timer.Dispose()
                    _timer = Nothing
                End If
            End SyncLock
            RaiseEvent ScannerConnectionChange(s, connected)
        End Sub

        ''' <summary>Reads the complete lines added to the source file and raises each as a scan.</summary>
        Private Sub Poll(state As Object)
            If Not Monitor.TryEnter(_lock) Then Return
            Dim lines As New List(Of String)
            Dim from As scanner = Nothing
            Try
                from = Scanners.FirstOrDefault(Function(s) s.Connected)
                If from Is Nothing OrElse Not File.Exists(_source) Then Return
                Using stream As New FileStream(_source, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
                    If stream.Length < _offset Then _offset = 0
                    stream.Position = _offset
                    Dim buffer(CInt(stream.Length - _offset) - 1) As Byte
                    Dim count = stream.Read(buffer, 0, buffer.Length)
                    If count = 0 Then Return
                    Dim lastNewLine = Array.LastIndexOf(buffer, CByte(10), count - 1)
                    If lastNewLine < 0 Then Return
                    _offset += lastNewLine + 1
                    For Each line In Encoding.UTF8.GetString(buffer, 0, lastNewLine).Split(ControlChars.Lf)
                        If line.Trim() <> "" Then lines.Add(line.Trim())
                    Next
                End Using
                If Not from.Scanning Then lines.Clear()
            Catch ex As IOException
                Logger.Log(Logger.LogLevel.Warning, "Scanner source {0}: {1}", _source, ex.Message)
            Finally
                Monitor.Exit(_lock)
            End Try
            For Each line In lines
                Dim data As New BarcodeScanData(line)
                Dim listeners = BarcodeReadEvent
                If listeners Is Nothing Then
                    SyncLock _lock
                        WorkOrderQueue.Enqueue(data)
                    End SyncLock
                Else
                    listeners(from, data)
                End If
            Next
        End Sub
    End Class

    Public Module ScannerConnection
        ''' <summary>A new engine with the scanners it finds listed, none of them connected yet.</summary>
        Public Function ConnectBCScanner() As BarcodeEngine
            Dim engine As New BarcodeEngine()
            engine.getScannerCount()
            Return engine
        End Function
    End Module

End Namespace
