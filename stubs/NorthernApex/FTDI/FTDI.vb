' Stand-in for the NorthernApex company library's FTDI USB-serial types (NorthernApex.FTDI), which
' no registry serves and whose driver is not here. The devices "attached" are the serial numbers
' listed, separated by ";", in the environment variable NORTHERNAPEX_FTDI_DEVICES.
Namespace NorthernApex.FTDI

    Public Class FTDI
        Public Const DEVICES_VARIABLE As String = "NORTHERNAPEX_FTDI_DEVICES"

        Public Enum Data_Bits As Byte
            FT_DATA_BITS_8 = 8
        End Enum

        Public Enum Parity As Byte
            FT_PARITY_NONE = 0
        End Enum

        Public Enum Stop_Bits As Byte
            FT_STOP_BITS_1 = 0
        End Enum

        Public Enum StatusCode
            OK = 0
            DeviceNotFound = 2
        End Enum

        Public Enum Device
            FT232 = 5
        End Enum

        Public Class DeviceInfo
            Public ID As Device
            Public SerialNumber As String
        End Class

        ''' <summary>Lists the attached devices; False with DeviceNotFound when there are none.</summary>
        Public Shared Function TryGetDevices(ByRef Devices As List(Of DeviceInfo), ByRef Status As StatusCode) As Boolean
            Dim listed = If(Environment.GetEnvironmentVariable(DEVICES_VARIABLE), "")
            Devices = listed.Split({";"c}, StringSplitOptions.RemoveEmptyEntries).
                Select(Function(s) New DeviceInfo With {.ID = Device.FT232, .SerialNumber = s.Trim()}).ToList()
            Status = If(Devices.Count > 0, StatusCode.OK, StatusCode.DeviceNotFound)
            Return Devices.Count > 0
        End Function
    End Class

    ''' <summary>A serial link to the FTDI adapter with the given serial number.</summary>
    Public Class FTDIUSBConnection
        Public ReadOnly SerialNumber As String
        Public ReadOnly BaudRate As Integer
        Public ReadOnly DataBits As FTDI.Data_Bits
        Public ReadOnly Parity As FTDI.Parity
        Public ReadOnly StopBits As FTDI.Stop_Bits

        Public Sub New(SerialNumber As String, BaudRate As Integer, DataBits As FTDI.Data_Bits,
                       Parity As FTDI.Parity, StopBits As FTDI.Stop_Bits)
            Me.SerialNumber = SerialNumber
            Me.BaudRate = BaudRate
            Me.DataBits = DataBits
            Me.Parity = Parity
            Me.StopBits = StopBits
        End Sub
    End Class
End Namespace
