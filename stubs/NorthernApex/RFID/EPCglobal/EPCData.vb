' Stand-in for the NorthernApex company library's EPC value (NorthernApex.RFID.EPCglobal.EPCData),
' which no registry serves.
Imports System.Globalization
Imports System.Text

Namespace NorthernApex.RFID.EPCglobal

    ''' <summary>A tag's EPC as 16-bit words, most significant word first.</summary>
    Public Class EPCData
        Private ReadOnly _words As UShort()

        Public Sub New(Words As UShort())
            _words = If(Words Is Nothing, New UShort() {}, DirectCast(Words.Clone(), UShort()))
        End Sub

        Public ReadOnly Property Length As Integer
            Get
                Return _words.Length
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As UShort
            Get
                Return _words(Index)
            End Get
        End Property

        Public Function ToWords() As UShort()
            Return DirectCast(_words.Clone(), UShort())
        End Function

        ''' <summary>The words as bytes, high byte first.</summary>
        Public Function ToBytes() As Byte()
            Dim bytes(_words.Length * 2 - 1) As Byte
            For i = 0 To _words.Length - 1
                bytes(2 * i) = CByte(_words(i) >> 8)
                bytes(2 * i + 1) = CByte(_words(i) And &HFF)
            Next
            Return bytes
        End Function

        ''' <summary>Upper-case hex, four digits a word, e.g. "E2001234ABCD".</summary>
        Public Overrides Function ToString() As String
            Dim text As New StringBuilder(_words.Length * 4)
            For Each word In _words
                text.Append(word.ToString("X4"))
            Next
            Return text.ToString()
        End Function

        ''' <summary>Reads hex text of whole words (a multiple of four digits) into words.</summary>
        Public Shared Function TryParseHex(Hex As String, ByRef Words As UShort()) As Boolean
            Words = Nothing
            If String.IsNullOrEmpty(Hex) OrElse Hex.Length Mod 4 <> 0 Then Return False
            Dim parsed(Hex.Length \ 4 - 1) As UShort
            For i = 0 To parsed.Length - 1
                If Not UShort.TryParse(Hex.Substring(4 * i, 4), NumberStyles.AllowHexSpecifier, CultureInfo.InvariantCulture, parsed(i)) Then Return False
            Next
            Words = parsed
            Return True
        End Function
    End Class
End Namespace
