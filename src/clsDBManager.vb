' Builds a SQL Server connection string, keeps the most recent one in a shared field, and checks
' it by connecting, testing and disconnecting. DBConnectionString must run before
' TestDBConnection, or the test connects with an empty string.
Imports NorthernApex.Data
Imports NorthernApex.Logger

Public Class clsDBManager
    Inherits SqlConnectionManager
    Const MODULE_NAME As String = "clsDBManager"
    Public Shared SQLConnectionString As String = String.Empty

    ''' <summary>
    ''' Integrated security ignores pUserID and pPassword; for example server S and database D give
    ''' "Server='S'; Database='D'; Integrated Security=true; ...".
    ''' </summary>
    Public Shared Function DBConnectionString(pServer As String, pDatabase As String, pIntegratedSecurity As Boolean, Optional pUserID As String = "", Optional pPassword As String = "") As String
        Dim retConnString As String = String.Empty
        Dim connStrFormat As String = "Server='{0}'; Database='{1}'; Integrated Security=true; Application Name=RFIDVerification;"
        Dim connStrWithUserFormat As String = "Server='{0}'; Database='{1}'; User ID='{2}'; Password='{3}'; Application Name='RFIDVerification';"
        If pIntegratedSecurity Then
            retConnString = String.Format(connStrFormat, pServer, pDatabase)
        Else
            retConnString = String.Format(connStrWithUserFormat, pServer, pDatabase, pUserID, pPassword)
        End If
        ' Each call overwrites the shared string, so every instance tests the latest one built.
        SQLConnectionString = retConnString
        Return retConnString
    End Function

    Public Function TestDBConnection() As Boolean
        ' Stays ERROR_RETURN unless TestConnection passes; a thrown exception is logged and also
        ' returns ERROR_RETURN.
        Dim retValue As Boolean = ERROR_RETURN
        'Attempt to open database connection
        Try
            'Open connection
            Me.Connect(SQLConnectionString)
            'Test connection
            If Me.TestConnection Then
                retValue = PROCESS_OK
                'Close connection
                Me.Disconnect()
            End If
        Catch ex As Exception
            Logger.Log(LogLevel.Error, MODULE_NAME, "Failed to connect to the database. " & ex.ToString)
        End Try
        Return retValue
    End Function
End Class
