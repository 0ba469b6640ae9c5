' Stand-in for the NorthernApex company library's logger (NorthernApex.Logger), which no registry
' serves. It writes each entry as a line of text to a log file.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace NorthernApex.Logger

    Public Enum LogLevel
        Debug = 0
        Info = 1
        Warning = 2
        Warn = Warning
        [Error] = 3
        Critical = 4
        Exception = 5
    End Enum

    ''' <summary>
    ''' Writes entries to LogFile. The format never throws: arguments that the format does not use
    ''' are appended to the text.
    ''' </summary>
    Public Module Logger
        Private ReadOnly _lock As New Object
        Private _level As LogLevel = LogLevel.Debug
        Private _writer As New LogWriter

        ''' <summary>The file entries are appended to; settable through NORTHERNAPEX_LOG.</summary>
        Public Property LogFile As String = DefaultLogFile()
        Public Property Initialized As Boolean
        Public Property EnableLogging As Boolean = True

        Private Function DefaultLogFile() As String
            Dim fromEnv = Environment.GetEnvironmentVariable("NORTHERNAPEX_LOG")
            If Not String.IsNullOrEmpty(fromEnv) Then Return fromEnv
            Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorthernApex", "Logs")
            Return Path.Combine(folder, "NorthernApex.log")
        End Function

        Public Sub Initialize()
            Initialized = True
        End Sub

        Public Sub SetLoggingLevel(Level As LogLevel)
            _level = GetLevel(Level)
        End Sub

        ''' <summary>Maps a number that names no level onto Info.</summary>
        Public Function GetLevel(Level As LogLevel) As LogLevel
            If [Enum].IsDefined(GetType(LogLevel), Level) Then Return Level
            Return LogLevel.Info
        End Function

        Public Function FormatText(Format As String, Args() As Object) As String
            Format = If(Format, String.Empty)
            If Args Is Nothing OrElse Args.Length = 0 Then Return Format
            Dim used As New HashSet(Of Integer)
            For Each m As Match In Regex.Matches(Format, "(?<!\{)\{(\d+)")
                used.Add(CInt(m.Groups(1).Value))
            Next
            Dim text As String
            Try
                text = String.Format(Format, Args)
            Catch ex As FormatException
                text = Format
                used.Clear()
            End Try
            For i = 0 To Args.Length - 1
                If Not used.Contains(i) Then text &= " " & Convert.ToString(Args(i))
            Next
            Return text
        End Function

        Public Sub Log(Level As LogLevel, Format As String, ParamArray Args() As Object)
            If Not EnableLogging OrElse GetLevel(Level) < _level Then Return
            Dim line = String.Format("{0:yyyy-MM-dd HH:mm:ss.fff} [{1}] {2}", DateTime.Now, GetLevel(Level), FormatText(Format, Args))
            Try
                SyncLock _lock
                    Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(LogFile)))
                    File.AppendAllText(LogFile, line & Environment.NewLine)
                End SyncLock
            Catch ex As Exception
                Trace.WriteLine(line)
            End Try
        End Sub

        ''' <summary>Lets callers write Log.Write(...).</summary>
        Public Function Log() As LogWriter
            Return _writer
        End Function

        Public Sub LogEvent(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Log(Level, Format, Args)
        End Sub

        Public Sub AddLog(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Log(Level, Format, Args)
        End Sub

        Public Sub Write(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Log(Level, Format, Args)
        End Sub

        Public Sub LogWrite(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Log(Level, Format, Args)
        End Sub

        Public Sub WriteToLog(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Log(Level, Format, Args)
        End Sub

        Public Sub WriteErrorToLog(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Log(Level, Format, Args)
        End Sub

        Public Sub LogException(Ex As Exception, Context As String)
            Log(LogLevel.Exception, "{0}: {1}", Context, If(Ex Is Nothing, "", Ex.ToString()))
        End Sub

        ''' <summary>Logs the message with its detail and returns the text for a message box.</summary>
        Public Function LogMessage(Message As String, Detail As String) As String
            Log(LogLevel.Error, "{0} {1}", Message, Detail)
            Return Message & Environment.NewLine & Detail
        End Function
    End Module

    Public Class LogWriter
        Public Sub Write(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Logger.Log(Level, Format, Args)
        End Sub

        Public Sub Log(Level As LogLevel, Format As String, ParamArray Args() As Object)
            Logger.Log(Level, Format, Args)
        End Sub
    End Class
End Namespace
