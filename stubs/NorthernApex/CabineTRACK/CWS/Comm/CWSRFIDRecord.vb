' Stand-in for the NorthernApex company library's run barcode record and its conversion
' (NorthernApex.CabineTRACK.CWS.Comm.CWSRFIDRecord and cvtCWSToRFIDPacket), which no registry
' serves. The real barcode layout is not known here, so the stand-in reads its own (README.md):
'   MasterRunNumber|ItemNumber|Quantity|WareHouse[|ExpiryDate yyyy-MM-dd]
Imports System.Globalization

Namespace NorthernApex.CabineTRACK.CWS.Comm

    Public Class CWSRFIDRecord
        Public Property MasterRunNumber As String
        Public Property ItemNumber As String
        Public Property Quantity As Decimal
        Public Property WareHouse As String
    End Class

    Public Module CWSConversions
        Public Const FIELD_SEPARATOR As Char = "|"c
        Public Const EXPIRY_FORMAT As String = "yyyy-MM-dd"
        Public Const MAX_RUN_NUMBER As Integer = 20
        Public Const MAX_ITEM_NUMBER As Integer = 30
        Public Const MAX_WAREHOUSE As Integer = 4

        ''' <summary>
        ''' Reads a run barcode into R. Returns False, leaving R, Expired and LifeCycle as they were,
        ''' when the buffer does not fit the layout: 4 or 5 fields; run, item and warehouse not blank
        ''' and at most 20, 30 and 4 characters; a quantity above 0 written with digits and an
        ''' optional "." only; an expiry date, when given, as yyyy-MM-dd. The run lives to the end of
        ''' its expiry date: LifeCycle is that date (DateTime.MinValue when none is given) and
        ''' Expired tells whether today is past it. An expired run is still converted (True).
        ''' Client may be Nothing; the conversion needs no server.
        ''' </summary>
        Public Function cvtCWSToRFIDPacket(Client As CoreClientControl, Buffer As String,
                                           ByRef R As CWSRFIDRecord, ByRef Expired As Boolean,
                                           ByRef LifeCycle As DateTime) As Boolean
            If Buffer Is Nothing Then Return False
            Dim fields = Buffer.Trim().Split(FIELD_SEPARATOR).Select(Function(f) f.Trim()).ToArray()
            If fields.Length < 4 OrElse fields.Length > 5 Then Return False

            If Not Fits(fields(0), MAX_RUN_NUMBER) OrElse Not Fits(fields(1), MAX_ITEM_NUMBER) OrElse
               Not Fits(fields(3), MAX_WAREHOUSE) Then Return False

            Dim qty As Decimal
            If Not Decimal.TryParse(fields(2), NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, qty) OrElse
               qty <= 0 Then Return False

            Dim expiry As DateTime = DateTime.MinValue
            If fields.Length = 5 AndAlso
               Not DateTime.TryParseExact(fields(4), EXPIRY_FORMAT, CultureInfo.InvariantCulture, DateTimeStyles.None, expiry) Then
                Return False
            End If

            R = New CWSRFIDRecord With {
                .MasterRunNumber = fields(0),
                .ItemNumber = fields(1),
                .Quantity = qty,
                .WareHouse = fields(3)}
            LifeCycle = expiry
            Expired = fields.Length = 5 AndAlso DateTime.Today > expiry
            If Expired Then
                Global.NorthernApex.Logger.Logger.Log(Global.NorthernApex.Logger.LogLevel.Warning,
                    "Run {0} expired on {1:yyyy-MM-dd}", R.MasterRunNumber, expiry)
            End If
            Return True
        End Function

        Private Function Fits(Field As String, MaxLength As Integer) As Boolean
            Return Field.Length > 0 AndAlso Field.Length <= MaxLength
        End Function
    End Module
End Namespace
