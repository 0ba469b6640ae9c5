' Stand-in for the root namespace of the NorthernApex company library (NorthernApex), which no
' registry serves: error text, the status-line hook, and the station colours.
Imports System.Drawing

Namespace NorthernApex

    Public Module ErrorText
        ''' <summary>The exception's message followed by those of its inner exceptions.</summary>
        Public Function GetError(ex As Exception) As String
            If ex Is Nothing Then Return String.Empty
            Dim parts As New List(Of String)
            While ex IsNot Nothing
                parts.Add(ex.Message)
                ex = ex.InnerException
            End While
            Return String.Join(" ---> ", parts)
        End Function
    End Module

    Public Module StatusLine
        ''' <summary>Raised with each text given to ShowStatus, for a window that shows a status line.</summary>
        Public Event StatusShown(Text As String)

        Public Sub ShowStatus(Text As String)
            Logger.Log(Logger.LogLevel.Debug, "Status: {0}", Text)
            RaiseEvent StatusShown(Text)
        End Sub
    End Module

    ''' <summary>Colours for good and bad results.</summary>
    Public Class AwcSettings
        Public Shared Property GoodColor As Color = Color.LimeGreen
        Public Shared Property BadColor As Color = Color.Red
    End Class

End Namespace
