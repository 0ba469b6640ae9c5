' Stand-in for the NorthernApex company library's AWC tag types (NorthernApex.CabineTRACK.AWC),
' which no registry serves. The AWC layout of an EPC is this stand-in's own (see README.md):
'   word 0: bits 15-8 header &HAC, bits 7-5 filter (FilterValues), bits 4-0 plant
'   word 1: bits 15-8 process code (Status), bits 7-4 line, bits 3-0 item number bits 19-16
'   word 2: item number bits 15-0 (EPC_WMNumber, in decimal)
'   word 3: bits 15-8 quantity, bits 7-0 expected quantity
'   words 4-5: serial number (32 bits, SerialNumber in decimal)
Imports NorthernApex.RFID.EPCglobal

Namespace NorthernApex.CabineTRACK.AWC

    ''' <summary>The process code an AWC tag carries (its Status byte).</summary>
    Public Enum ProcessCodes As Byte
        None = 0
    End Enum

    ''' <summary>The filter field (3 bits) of an AWC EPC.</summary>
    Public Enum FilterValues
        [Default] = 0
        PasswordDecrypt = 7
    End Enum

    ''' <summary>What an AWC tag tells about the item it is on.</summary>
    Public Interface IAWCTag
        ReadOnly Property EPC As String
        ReadOnly Property TID As String
        ReadOnly Property AWC As String
        ReadOnly Property EPC_WMNumber As String
        ReadOnly Property SerialNumber As String
        ReadOnly Property Quantity As Integer
        ReadOnly Property ExpectedQuantity As Integer
        ReadOnly Property Antenna As Byte
        ReadOnly Property Status As ProcessCodes
        ReadOnly Property City As String
        ReadOnly Property Line As String
        ReadOnly Property Plant As String
        ReadOnly Property Model As String
        ReadOnly Property Color As String
        ReadOnly Property Sequence As String
    End Interface

    ''' <summary>An EPC in the AWC layout, decoded; City, Model, Color and Sequence are not carried.</summary>
    Public Class AWCTag
        Inherits EPCData
        Implements IAWCTag

        Public Const HEADER As Byte = &HAC

        Private ReadOnly _tid As String
        Private ReadOnly _antenna As Byte

        Private Sub New(Words As UShort(), Antenna As Byte, TID As String)
            MyBase.New(Words)
            _antenna = Antenna
            _tid = If(TID, String.Empty)
        End Sub

        ''' <summary>Decodes a 6-word EPC whose first byte is the AWC header; False for any other EPC.</summary>
        Public Shared Function TryDecode(Words As UShort(), ByRef Tag As AWCTag,
                                         Optional Antenna As Byte = 0, Optional TID As String = "") As Boolean
            Tag = Nothing
            If Words Is Nothing OrElse Words.Length <> 6 OrElse (Words(0) >> 8) <> HEADER Then Return False
            Tag = New AWCTag(Words, Antenna, TID)
            Return True
        End Function

        Public ReadOnly Property EPC As String Implements IAWCTag.EPC
            Get
                Return ToString()
            End Get
        End Property

        Public ReadOnly Property TID As String Implements IAWCTag.TID
            Get
                Return _tid
            End Get
        End Property

        Public ReadOnly Property Antenna As Byte Implements IAWCTag.Antenna
            Get
                Return _antenna
            End Get
        End Property

        Private ReadOnly Property PlantNumber As Integer
            Get
                Return Item(0) And &H1F
            End Get
        End Property

        Private ReadOnly Property LineNumber As Integer
            Get
                Return (Item(1) >> 4) And &HF
            End Get
        End Property

        Private ReadOnly Property ItemNumber As Integer
            Get
                Return ((Item(1) And &HF) << 16) Or Item(2)
            End Get
        End Property

        Private ReadOnly Property Serial As UInteger
            Get
                Return (CUInt(Item(4)) << 16) Or Item(5)
            End Get
        End Property

        ''' <summary>"plant-line-item-serial" in decimal, e.g. "3-2-104233-1001".</summary>
        Public ReadOnly Property AWC As String Implements IAWCTag.AWC
            Get
                Return String.Format("{0}-{1}-{2}-{3}", PlantNumber, LineNumber, ItemNumber, Serial)
            End Get
        End Property

        Public ReadOnly Property EPC_WMNumber As String Implements IAWCTag.EPC_WMNumber
            Get
                Return ItemNumber.ToString()
            End Get
        End Property

        Public ReadOnly Property SerialNumber As String Implements IAWCTag.SerialNumber
            Get
                Return Serial.ToString()
            End Get
        End Property

        Public ReadOnly Property Quantity As Integer Implements IAWCTag.Quantity
            Get
                Return Item(3) >> 8
            End Get
        End Property

        Public ReadOnly Property ExpectedQuantity As Integer Implements IAWCTag.ExpectedQuantity
            Get
                Return Item(3) And &HFF
            End Get
        End Property

        Public ReadOnly Property Status As ProcessCodes Implements IAWCTag.Status
            Get
                Return CType(Item(1) >> 8, ProcessCodes)
            End Get
        End Property

        Public ReadOnly Property Plant As String Implements IAWCTag.Plant
            Get
                Return PlantNumber.ToString()
            End Get
        End Property

        Public ReadOnly Property Line As String Implements IAWCTag.Line
            Get
                Return LineNumber.ToString()
            End Get
        End Property

        Public ReadOnly Property City As String Implements IAWCTag.City
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property Model As String Implements IAWCTag.Model
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property Color As String Implements IAWCTag.Color
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property Sequence As String Implements IAWCTag.Sequence
            Get
                Return String.Empty
            End Get
        End Property
    End Class
End Namespace
