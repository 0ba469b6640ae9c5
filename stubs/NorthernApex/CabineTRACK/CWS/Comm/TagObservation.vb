' Stand-in for the NorthernApex company library's tag observation record and its manager registry
' (NorthernApex.CabineTRACK.CWS.Comm.TagObservation and advantIDHelper), which no registry serves.
Imports System.Diagnostics
Imports System.Globalization

Namespace NorthernApex.CabineTRACK.CWS.Comm

    ''' <summary>One sighting of a tag at a station, as sent to the Core service.</summary>
    Public Class TagObservation

        Public Enum ObservationType
            RAILCAR
        End Enum

        Public Property Manager As String = String.Empty
        Public Property Epc As String = String.Empty
        Public Property Station As String = String.Empty
        Public Property ReadCount As Integer
        Public Property Antenna As Integer
        Public Property Type As ObservationType
        Public Property ObservedAt As DateTime = DateTime.Now

        ''' <summary>
        ''' Builds an observation of Epc seen now at Station, or Nothing when there is no EPC to
        ''' report.
        ''' </summary>
        Public Shared Function CreateObservation(Manager As Object, Epc As String, Station As String,
                                                 ReadCount As Integer, Antenna As Integer,
                                                 Type As ObservationType) As TagObservation
            If String.IsNullOrWhiteSpace(Epc) Then Return Nothing
            Return New TagObservation With {
                .Manager = Convert.ToString(Manager),
                .Epc = Epc.Trim(),
                .Station = If(Station, String.Empty),
                .ReadCount = ReadCount,
                .Antenna = Antenna,
                .Type = Type,
                .ObservedAt = DateTime.Now}
        End Function

        Public Function Clone() As TagObservation
            Return DirectCast(MemberwiseClone(), TagObservation)
        End Function

        Public Overrides Function ToString() As String
            Return String.Format(CultureInfo.InvariantCulture,
                                 "{0:yyyy-MM-dd HH:mm:ss.fff} {1} EPC={2} Station={3} Count={4} Antenna={5} Manager={6}",
                                 ObservedAt, Type, Epc, Station, ReadCount, Antenna, Manager)
        End Function
    End Class

    ''' <summary>Registers this program once as the manager its observations are made under.</summary>
    Public Class advantIDHelper
        Private Shared ReadOnly _manager As New Lazy(Of String)(
            Function() String.Format("{0}:{1}", Environment.MachineName, Process.GetCurrentProcess().Id))

        ''' <summary>The manager's id, "machine:process id", the same for every call.</summary>
        Public Shared Function registerManager() As Object
            Return _manager.Value
        End Function
    End Class
End Namespace
