Imports NorthernApex.Logger

''' <summary>
''' Queries on the CWS snapshot database that the forms share.
''' </summary>
Friend NotInheritable Class CWSSnapshotFunctions

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The number of verification runs (RunVerifyMaster rows) stored for a run number. When
    ''' matchStatus is True only the rows whose Status equals status (ignoring case and surrounding
    ''' spaces) are counted. A failed query is logged and counts as 0.
    ''' </summary>
    Public Shared Function RunVerifyMaster_GetRecordCount(ByVal runNumber As String, ByVal status As String, ByVal matchStatus As Boolean) As Integer
        Try
            Using adapter As New dsCWSSnapshotTableAdapters.RunVerifyMasterTableAdapter
                If Not DataAdapterFunctions.IsBlank(App.Configuration.SnapShtServer) Then
                    adapter.Connection.ConnectionString = Globals.GetPrimaryConnectionString()
                End If
                Dim runs As New dsCWSSnapshot.RunVerifyMasterDataTable
                adapter.FillByR1RN11(runs, runNumber)
                If Not matchStatus Then Return runs.Rows.Count
                Dim wanted As String = If(status, String.Empty).Trim()
                Return runs.Where(Function(r) Not r.IsStatusNull() AndAlso String.Equals(r.Status.Trim(), wanted, StringComparison.OrdinalIgnoreCase)).Count()
            End Using
        Catch ex As Exception
            Log(LogLevel.Error, "RunVerifyMaster_GetRecordCount for run {0} failed: {1}", runNumber, ex.Message)
            Return 0
        End Try
    End Function

End Class
