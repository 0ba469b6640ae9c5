' Stand-in for the NorthernApex company library's SQL connection helper
' (NorthernApex.Data.SqlConnectionManager), which no registry serves. It works over SqlClient.
Imports System.Data
Imports System.Data.SqlClient

Namespace NorthernApex.Data

    Public Class SqlConnectionManager
        Public Const ERROR_RETURN As Boolean = False
        Public Const PROCESS_OK As Boolean = True

        Protected Connection As SqlConnection

        Public Sub Connect(ConnectionString As String)
            Disconnect()
            Connection = New SqlConnection(ConnectionString)
            Connection.Open()
        End Sub

        ''' <summary>True when the open connection answers a query.</summary>
        Public Function TestConnection() As Boolean
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then Return ERROR_RETURN
            Using cmd As New SqlCommand("SELECT 1", Connection)
                Return Convert.ToInt32(cmd.ExecuteScalar()) = 1
            End Using
        End Function

        Public Sub Disconnect()
            If Connection IsNot Nothing Then
                Connection.Dispose()
                Connection = Nothing
            End If
        End Sub
    End Class
End Namespace
