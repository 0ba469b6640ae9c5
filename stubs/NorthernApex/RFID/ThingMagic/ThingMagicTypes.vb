' Stand-in for the NorthernApex company library's ThingMagic reader types
' (NorthernApex.RFID.ThingMagic and .C1G2), which no registry serves.
Imports NorthernApex.CabineTRACK.AWC

Namespace NorthernApex.RFID.ThingMagic

    Public Enum Antennas As Byte
        Antenna1 = 1
        Antenna2 = 2
    End Enum

    Public Enum RegionCodes As Byte
        NONE = 0
    End Enum

    Public Enum ReaderConfigCode As Byte
        UniqueByAntenna = 0
        TransmitPowerSave = 1
        ExtendedEPC = 2
        UniqueByData = 8
        Gen2Session = 0
        Gen2Target = 1
        Gen2StaticQ = 2
        Gen2DynamicStartQ = 3
    End Enum

    Public Enum ProtocolValue As UShort
        Gen2 = 5
    End Enum

    <Flags>
    Public Enum MetaDataFlags As UShort
        AntennaID = 4
        ALL = &HFF
    End Enum

    Public Enum SelectContents As Byte
        Epc_Contents = 1
    End Enum

    ''' <summary>What the reader tells about itself.</summary>
    Public Class ReaderInformation
        Private ReadOnly _description As String

        Public Sub New(Description As String)
            _description = Description
        End Sub

        Public Overrides Function ToString() As String
            Return _description
        End Function
    End Class

    ''' <summary>
    ''' Selects the tags whose memory (from BitPointer, BitLength bits) equals Mask; Invert selects
    ''' the others.
    ''' </summary>
    Public Class SelectFilter
        Public ReadOnly Contents As SelectContents
        Public ReadOnly Invert As Boolean
        Public ReadOnly Secured As Boolean
        Public ReadOnly BitPointer As UInteger
        Public ReadOnly BitLength As UShort
        Public ReadOnly Mask As Byte()

        Public Sub New(Contents As SelectContents, Invert As Boolean, Secured As Boolean,
                       BitPointer As UInteger, BitLength As UShort, Mask As Byte())
            Me.Contents = Contents
            Me.Invert = Invert
            Me.Secured = Secured
            Me.BitPointer = BitPointer
            Me.BitLength = BitLength
            Me.Mask = If(Mask, New Byte() {})
        End Sub

        ''' <summary>
        ''' True when the EPC bytes start with the mask (limited to BitLength bits), XOR Invert.
        ''' </summary>
        Public Function Matches(EpcBytes As Byte()) As Boolean
            Dim count = Math.Min(Mask.Length, BitLength \ 8)
            Dim equal = EpcBytes.Length >= count
            For i = 0 To count - 1
                If Not equal Then Exit For
                equal = (EpcBytes(i) = Mask(i))
            Next
            Return equal Xor Invert
        End Function
    End Class
End Namespace

Namespace NorthernApex.RFID.ThingMagic.C1G2

    Public Enum Session As Byte
        S0 = 0
        S1 = 1
        S2 = 2
        S3 = 3
    End Enum

    Public Enum Target As Byte
        A = 0
        B = 1
    End Enum

    Public Enum MemoryBank As Byte
        Reserved = 0
        EPC = 1
    End Enum

    ''' <summary>
    ''' A tag seen by the reader. Its EPCData is an AWCTag when the EPC is in the AWC layout, else a
    ''' plain EPCData.
    ''' </summary>
    Public Class RFIDTag
        Private ReadOnly _epc As EPCglobal.EPCData

        Public Sub New(Words As UShort(), Optional Antenna As Byte = 0, Optional TID As String = "")
            Dim awc As AWCTag = Nothing
            If AWCTag.TryDecode(Words, awc, Antenna, TID) Then
                _epc = awc
            Else
                _epc = New EPCglobal.EPCData(Words)
            End If
        End Sub

        Public ReadOnly Property EPCData As EPCglobal.EPCData
            Get
                Return _epc
            End Get
        End Property

        ''' <summary>The EPC in upper-case hex.</summary>
        Public ReadOnly Property Epc As String
            Get
                Return _epc.ToString()
            End Get
        End Property

        Public Function getEPCBytes() As Byte()
            Return _epc.ToBytes()
        End Function

        Public Function getEPCWords() As UShort()
            Return _epc.ToWords()
        End Function

        Public Overrides Function ToString() As String
            Return Epc
        End Function
    End Class
End Namespace
