' Stand-in for the NorthernApex company library's error-text formatter
' (NorthernApex.Windows.Forms.FormatErrorHandler), which no registry serves.
Namespace NorthernApex.Windows.Forms

    Public Class FormatErrorHandler

        ''' <summary>
        ''' One trimmed line per non-empty line of the message, so it fits an error provider's tip.
        ''' Nothing gives an empty string.
        ''' </summary>
        Public Shared Function BuildFormattedErrorMessage(Message As String) As String
            If Message Is Nothing Then Return String.Empty
            Dim lines = Message.Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim()).Where(Function(l) l.Length > 0)
            Return String.Join(Environment.NewLine, lines)
        End Function

    End Class

End Namespace
