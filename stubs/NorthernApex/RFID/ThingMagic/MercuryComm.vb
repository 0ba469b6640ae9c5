' Stand-in for the NorthernApex company library's ThingMagic M5e reader link
' (NorthernApex.RFID.ThingMagic.MercuryComm), which no registry serves and whose hardware is not
' here. The reader's field is a text file of tags, named by the port or serial number
' "sim:<path of the tag file>" (see README.md). Each line holds one tag:
'   <EPC in hex, whole words> [ant=<antenna>] [tid=<TID in hex>] [kill=<kill password in hex>]
' Blank lines and lines starting with # are skipped. The file is read afresh at every inventory;
' a write changes the tag's line, a kill removes it.
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports NorthernApex.RFID.EPCglobal
Imports NorthernApex.RFID.ThingMagic.C1G2

Namespace NorthernApex.RFID.ThingMagic

    Public Class MercuryComm
        Public Const SIM_PREFIX As String = "sim:"

        ' Error codes left in LastError (this stand-in's own numbering).
        Public Const ERROR_NOT_CONNECTED As Integer = &H7F01
        Public Const ERROR_TAG_FILE As Integer = &H7F02
        Public Const ERROR_NO_TAGS_FOUND As Integer = &H400
        Public Const ERROR_WRITE_FAILED As Integer = &H404
        Public Const ERROR_KILL_FAILED As Integer = &H406
        Public Const ERROR_INVALID_VALUE As Integer = &H105

        Private Const DEFAULT_INVENTORY_MS As Integer = 250

        Private _tagFile As String
        Private _baudRate As Integer
        Private _firmwareRunning As Boolean
        Private _region As RegionCodes = RegionCodes.NONE
        Private _protocol As UShort
        Private _readPower As UShort
        Private _writePower As UShort
        Private _rxAntenna As Antennas = Antennas.Antenna1
        Private ReadOnly _settings As New Dictionary(Of String, Byte?)
        Private _inventory As New List(Of RFIDTag)
        Private _inventoryStarted As Boolean

        Public Property LastError As Integer

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return _tagFile IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property maxTxPower_dBm As Double
            Get
                Return 30.0
            End Get
        End Property

        Public ReadOnly Property ReaderInformation As ReaderInformation
            Get
                If Not IsConnected Then Return New ReaderInformation("M5e stand-in (not connected)")
                Return New ReaderInformation(String.Format("M5e stand-in, tag file {0}, {1} baud, region {2}", _tagFile, _baudRate, _region))
            End Get
        End Property

#Region "Connection"
        ''' <summary>Opens the reader named Port ("sim:&lt;tag file&gt;") at BaudRate; True when it answers.</summary>
        Public Function Setuart(Port As String, BaudRate As Integer) As Boolean
            Close()
            Dim file = TagFileOf(Port)
            If file Is Nothing OrElse Not IO.File.Exists(file) Then Return Fail(ERROR_NOT_CONNECTED)
            _tagFile = file
            _baudRate = BaudRate
            Return Succeed()
        End Function

        ''' <summary>Switches the open reader to another baud rate.</summary>
        Public Function Setuart(BaudRate As Integer) As Boolean
            If Not IsConnected Then Return Fail(ERROR_NOT_CONNECTED)
            _baudRate = BaudRate
            Return Succeed()
        End Function

        Public Function setMercuryReader(Port As String) As Boolean
            Return Setuart(Port, 115200)
        End Function

        Public Function setMercuryReader(Connection As FTDI.FTDIUSBConnection) As Boolean
            Return Setuart(Connection.SerialNumber, Connection.BaudRate)
        End Function

        Public Function Open() As Boolean
            Return If(IsConnected, Succeed(), Fail(ERROR_NOT_CONNECTED))
        End Function

        ''' <summary>Health check: the link is open and the reader (its tag file) is still there.</summary>
        Public Function Connect() As Boolean
            Return If(IsConnected AndAlso File.Exists(_tagFile), Succeed(), Fail(ERROR_NOT_CONNECTED))
        End Function

        Public Sub Close()
            _tagFile = Nothing
            _firmwareRunning = False
            _inventoryStarted = False
        End Sub

        Private Shared Function TagFileOf(Port As String) As String
            If Port Is Nothing OrElse Not Port.StartsWith(SIM_PREFIX, StringComparison.OrdinalIgnoreCase) Then Return Nothing
            Dim file = Port.Substring(SIM_PREFIX.Length).Trim()
            Return If(file.Length = 0, Nothing, file)
        End Function
#End Region

#Region "Configuration"
        Public Function bootFirmware() As Boolean
            If Not IsConnected Then Return Fail(ERROR_NOT_CONNECTED)
            _firmwareRunning = True
            Return Succeed()
        End Function

        Public Function getRegion(ByRef Region As RegionCodes) As Boolean
            If Not IsConnected Then Return Fail(ERROR_NOT_CONNECTED)
            Region = _region
            Return Succeed()
        End Function

        Public Function Setregion(Region As RegionCodes) As Boolean
            If Not _firmwareRunning Then Return Fail(ERROR_NOT_CONNECTED)
            _region = Region
            Return Succeed()
        End Function

        Public Function Setprotocol(Protocol As UShort) As Boolean
            If Not _firmwareRunning Then Return Fail(ERROR_NOT_CONNECTED)
            _protocol = Protocol
            Return Succeed()
        End Function

        Public Function paramSet(Key As ReaderConfigCode, Value As Byte) As Boolean
            Return StoreSetting("reader." & CByte(Key), Value)
        End Function

        ''' <summary>Sets a protocol parameter; Nothing stands for an absent option or value.</summary>
        Public Function paramSet(Protocol As ProtocolValue, Key As Byte, [Option] As Byte?, Value As Byte?) As Boolean
            Return StoreSetting(String.Format("{0}.{1}.{2}", Protocol, Key, [Option]), Value)
        End Function

        Private Function StoreSetting(Key As String, Value As Byte?) As Boolean
            If Not _firmwareRunning Then Return Fail(ERROR_NOT_CONNECTED)
            _settings(Key) = Value
            Return Succeed()
        End Function

        ''' <summary>Power in hundredths of a dBm, up to maxTxPower_dBm.</summary>
        Public Function setReadPower(CentiDbm As UShort) As Boolean
            If Not _firmwareRunning Then Return Fail(ERROR_NOT_CONNECTED)
            If CentiDbm > maxTxPower_dBm * 100 Then Return Fail(ERROR_INVALID_VALUE)
            ' The power is only stored in this stub and changes no inventory or write, whereas on
            ' a reader it sets the transmit power used and so the range at which tags answer.
            _readPower = CentiDbm
            Return Succeed()
        End Function

        Public Function setWritePower(CentiDbm As UShort) As Boolean
            If Not _firmwareRunning Then Return Fail(ERROR_NOT_CONNECTED)
            If CentiDbm > maxTxPower_dBm * 100 Then Return Fail(ERROR_INVALID_VALUE)
            _writePower = CentiDbm
            Return Succeed()
        End Function

        ''' <summary>Tags whose line names no antenna are reported on the receive antenna.</summary>
        Public Function setAntenna(Tx As Antennas, Rx As Antennas) As Boolean
            ' Tx is ignored in this stub and only Rx is kept; a real reader uses Tx as the port it
            ' transmits on.
            If Not _firmwareRunning Then Return Fail(ERROR_NOT_CONNECTED)
            _rxAntenna = Rx
            Return Succeed()
        End Function

        Public Function GetTemp(ByRef TempC As Byte) As Boolean
            If Not Connect() Then Return False
            ' A fixed 30 °C comes back in this stub, whereas a real M5e reports the temperature it
            ' measures on the module.
            TempC = 30
            Return Succeed()
        End Function
#End Region

#Region "Inventory"
        Public Function tagInventory() As Boolean
            _inventory = New List(Of RFIDTag)
            _inventoryStarted = IsConnected
            Return If(_inventoryStarted, Succeed(), Fail(ERROR_NOT_CONNECTED))
        End Function

        ''' <summary>
        ''' Runs the inventory started by tagInventory for Timeout_ms (250 ms when 0), as a reader
        ''' does, then reports how many tags the field holds.
        ''' </summary>
        Public Function getTagCountImmediate(Timeout_ms As UShort, ByRef Count As Byte) As Boolean
            Count = 0
            If Not _inventoryStarted Then Return Fail(ERROR_NOT_CONNECTED)
            _inventoryStarted = False
            Thread.Sleep(If(Timeout_ms = 0, DEFAULT_INVENTORY_MS, Timeout_ms))
            Dim lines As List(Of TagLine) = Nothing
            If Not ReadField(lines) Then Return False
            _inventory = lines.Select(Function(t) t.ToTag(_rxAntenna)).ToList()
            Count = CByte(Math.Min(_inventory.Count, Byte.MaxValue))
            Return Succeed()
        End Function

        ''' <summary>Adds the tags of the last inventory to Tags (made when Nothing).</summary>
        Public Function getTagMetaData(Flags As MetaDataFlags, ByRef Tags As List(Of RFIDTag)) As Boolean
            If Not IsConnected Then Return Fail(ERROR_NOT_CONNECTED)
            If Tags Is Nothing Then Tags = New List(Of RFIDTag)
            Tags.AddRange(_inventory)
            Return Succeed()
        End Function
#End Region

#Region "Tag operations"
        ''' <summary>Writes Data at WordAddress of Bank on the one tag in the field.</summary>
        Public Function writeData(Password As UInteger, Bank As MemoryBank, WordAddress As UInteger, Data As UShort()) As Boolean
            ' Password is ignored in this stub, so the write goes ahead on any tag; under Gen2 a
            ' tag whose memory is locked accepts a write only after the matching access password.
            Dim lines As List(Of TagLine) = Nothing
            If Not ReadField(lines) Then Return False
            If lines.Count <> 1 Then Return Fail(If(lines.Count = 0, ERROR_NO_TAGS_FOUND, ERROR_WRITE_FAILED))
            Return WriteTo(lines, lines, Bank, WordAddress, Data)
        End Function

        ''' <summary>Writes Data at WordAddress of Bank on every tag the filter selects.</summary>
        Public Function writeData(Password As UInteger, Bank As MemoryBank, WordAddress As UInteger,
                                  Filter As SelectFilter, Data As UShort(), [Option] As UShort) As Boolean
            Dim lines As List(Of TagLine) = Nothing
            If Not ReadField(lines) Then Return False
            Dim selected = lines.Where(Function(t) Filter.Matches(New EPCData(t.Epc).ToBytes())).ToList()
            If selected.Count = 0 Then Return Fail(ERROR_NO_TAGS_FOUND)
            Return WriteTo(lines, selected, Bank, WordAddress, Data)
        End Function

        ''' <summary>
        ''' Kills the tags the filter selects whose kill password is Password (not zero): their lines
        ''' leave the file.
        ''' </summary>
        Public Function Kill(Password As UInteger, Filter As SelectFilter) As Boolean
            Dim lines As List(Of TagLine) = Nothing
            If Not ReadField(lines) Then Return False
            Dim selected = lines.Where(Function(t) Filter.Matches(New EPCData(t.Epc).ToBytes())).ToList()
            If selected.Count = 0 Then Return Fail(ERROR_NO_TAGS_FOUND)
            If Password = 0 OrElse selected.Any(Function(t) t.KillPassword <> Password) Then Return Fail(ERROR_KILL_FAILED)
            Dim text = File.ReadAllLines(_tagFile).ToList()
            For Each tag In selected.OrderByDescending(Function(t) t.LineIndex)
                text.RemoveAt(tag.LineIndex)
            Next
            Return SaveField(text)
        End Function

        Private Function WriteTo(Lines As List(Of TagLine), Targets As List(Of TagLine), Bank As MemoryBank,
                                 WordAddress As UInteger, Data As UShort()) As Boolean
            If Data Is Nothing OrElse Data.Length = 0 Then Return Fail(ERROR_INVALID_VALUE)
            For Each tag In Targets
                Select Case Bank
                    Case MemoryBank.EPC
                        ' The EPC starts at word 2 of the EPC bank, after the CRC and PC words.
                        If WordAddress < 2 Then Return Fail(ERROR_WRITE_FAILED)
                        tag.Epc = Overwrite(tag.Epc, CInt(WordAddress) - 2, Data)
                    Case MemoryBank.Reserved
                        ' Words 0 and 1 of the reserved bank hold the kill password.
                        If WordAddress > 1 Then Return Fail(ERROR_WRITE_FAILED)
                        Dim password = Overwrite({CUShort(tag.KillPassword >> 16), CUShort(tag.KillPassword And &HFFFFUI)}, CInt(WordAddress), Data)
                        tag.KillPassword = (CUInt(password(0)) << 16) Or password(1)
                    ' Writes to the TID and User banks always fail in this stub, whereas a Gen2
                    ' tag that has unlocked user memory accepts them.
                    Case Else
                        Return Fail(ERROR_WRITE_FAILED)
                End Select
            Next
            Dim text = File.ReadAllLines(_tagFile)
            For Each tag In Targets
                text(tag.LineIndex) = tag.ToLine()
            Next
            Return SaveField(text)
        End Function

        Private Shared Function Overwrite(Words As UShort(), Offset As Integer, Data As UShort()) As UShort()
            Dim result(Math.Max(Words.Length, Offset + Data.Length) - 1) As UShort
            Array.Copy(Words, result, Words.Length)
            Array.Copy(Data, 0, result, Offset, Data.Length)
            Return result
        End Function
#End Region

#Region "Tag file"
        ''' <summary>One tag line of the tag file.</summary>
        Private Class TagLine
            Public LineIndex As Integer
            Public Epc As UShort()
            Public Antenna As Byte
            Public TID As String = ""
            Public KillPassword As UInteger
            Public Extra As New List(Of String)

            Public Shared Function TryParse(Text As String, Index As Integer, ByRef Tag As TagLine) As Boolean
                Tag = Nothing
                Dim tokens = Text.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                Dim epc As UShort() = Nothing
                If tokens.Length = 0 OrElse tokens(0).StartsWith("#") OrElse Not EPCData.TryParseHex(tokens(0), epc) Then Return False
                Dim parsed As New TagLine With {.LineIndex = Index, .Epc = epc}
                For Each token In tokens.Skip(1)
                    Dim pair = token.Split({"="c}, 2)
                    Dim value = If(pair.Length = 2, pair(1), "")
                    Select Case pair(0).ToLowerInvariant()
                        Case "ant"
                            If Not Byte.TryParse(value, parsed.Antenna) Then Return False
                        Case "tid"
                            parsed.TID = value.ToUpperInvariant()
                        Case "kill"
                            If Not UInteger.TryParse(value, NumberStyles.AllowHexSpecifier, CultureInfo.InvariantCulture, parsed.KillPassword) Then Return False
                        Case Else
                            parsed.Extra.Add(token)
                    End Select
                Next
                Tag = parsed
                Return True
            End Function

            Public Function ToTag(RxAntenna As Antennas) As RFIDTag
                Return New RFIDTag(Epc, If(Antenna = 0, CByte(RxAntenna), Antenna), TID)
            End Function

            Public Function ToLine() As String
                Dim tokens As New List(Of String) From {New EPCData(Epc).ToString()}
                If Antenna <> 0 Then tokens.Add("ant=" & Antenna)
                If TID.Length > 0 Then tokens.Add("tid=" & TID)
                If KillPassword <> 0 Then tokens.Add("kill=" & KillPassword.ToString("X8"))
                tokens.AddRange(Extra)
                Return String.Join(" ", tokens)
            End Function
        End Class

        ''' <summary>The tags now in the field, read from the tag file.</summary>
        Private Function ReadField(ByRef Lines As List(Of TagLine)) As Boolean
            Lines = New List(Of TagLine)
            If Not IsConnected Then Return Fail(ERROR_NOT_CONNECTED)
            Dim text As String()
            Try
                text = File.ReadAllLines(_tagFile)
            Catch ex As IOException
                Return Fail(ERROR_TAG_FILE)
            Catch ex As UnauthorizedAccessException
                Return Fail(ERROR_TAG_FILE)
            End Try
            For i = 0 To text.Length - 1
                Dim tag As TagLine = Nothing
                If TagLine.TryParse(text(i), i, tag) Then Lines.Add(tag)
            Next
            Return Succeed()
        End Function

        Private Function SaveField(Text As IEnumerable(Of String)) As Boolean
            Try
                File.WriteAllLines(_tagFile, Text)
            Catch ex As IOException
                Return Fail(ERROR_TAG_FILE)
            End Try
            Return Succeed()
        End Function
#End Region

        Private Function Succeed() As Boolean
            LastError = 0
            Return True
        End Function

        Private Function Fail(Code As Integer) As Boolean
            LastError = Code
            Return False
        End Function
    End Class
End Namespace
