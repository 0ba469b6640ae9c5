' Stand-in for the NorthernApex company library's tag observation record
' (NorthernApex.CabineTRACK.CWS.Comm.TagObservation), which no registry serves. Only what
' M5eControl calls; the full record belongs to the Core client's stand-in (issue 6), which
' replaces this file.
Namespace NorthernApex.CabineTRACK.CWS.Comm

    Public Class TagObservation
        Public Function Clone() As TagObservation
            Return DirectCast(MemberwiseClone(), TagObservation)
        End Function

        Public Overrides Function ToString() As String
            Return "TagObservation"
        End Function
    End Class
End Namespace
