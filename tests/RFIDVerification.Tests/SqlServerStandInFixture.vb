Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServerStandIn) on a free loopback port with the
''' shipped schema, for the tests of the collection "Database".
''' </summary>
Public Class SqlServerStandInFixture
    Implements IDisposable

    Public Const User As String = "rfid_test"
    Public Const Password As String = "pw-test"
    Public Const Database As String = "CWS_CWSSnapshot"
    Public ReadOnly Server As String
    Private ReadOnly _process As Process

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Server = "127.0.0.1," & port

        Dim here = IO.Path.GetDirectoryName(GetType(SqlServerStandInFixture).Assembly.Location)
        Dim root = IO.Path.GetFullPath(IO.Path.Combine(here, "..", "..", "..", "..", ".."))
        Dim exe = IO.Path.Combine(root, "stubs", "SqlServerStandIn", "bin", "Debug", "net48", "SqlServerStandIn.exe")
        Dim schema = IO.Path.Combine(here, "Database", "dsCWSSnapshot.sql")
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --user {2} --password {3} --database {4} --schema ""{5}""", exe, port, User, Password, Database, schema))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        _process = Process.Start(info)
        ' Only the first line of output is read: the start counts as done when it arrives within
        ' 30 seconds and contains "listening", while a closed stream (Nothing) or other text means
        ' failure.
        Dim ready = _process.StandardOutput.ReadLineAsync()
        If Not ready.Wait(30000) OrElse ready.Result Is Nothing OrElse Not ready.Result.Contains("listening") Then
            Dispose()
            Throw New InvalidOperationException("The SQL Server stand-in did not start: " & exe)
        End If
    End Sub

    ''' <summary>Points the program's two database settings at the stand-in.</summary>
    Public Sub UseForSettings(Optional PasswordToUse As String = Password)
        With App.Configuration
            .SnapShtServer = Server : .SnapShtDatabase = Database : .SnapShtIntegratedSecurity = False
            .SnapShtUserId = User : .SnapShtPassword = PasswordToUse
            .CabineTRACKServer = Server : .CabineTRACKDatabase = Database : .CabineTRACKIntegratedSecurity = False
            .CabineTRACKUserId = User : .CabineTRACKPassword = PasswordToUse
        End With
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _process.HasExited Then _process.Kill()
        _process.Dispose()
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of SqlServerStandInFixture)
End Class

<Collection("Database")>
Public Class DatabaseConnectionTests
    Private ReadOnly _server As SqlServerStandInFixture

    Public Sub New(server As SqlServerStandInFixture)
        _server = server
    End Sub

    <Fact>
    Public Sub DBManagerConnectsWithTheRightLoginAndNotWithAWrongOne()
        Dim manager As New clsDBManager()
        ' DBConnectionString is called on the class, and the test relies on each call setting the
        ' login the following TestDBConnection uses, so the order of calls matters.
        clsDBManager.DBConnectionString(_server.Server, SqlServerStandInFixture.Database, False, SqlServerStandInFixture.User, SqlServerStandInFixture.Password)
        Assert.True(manager.TestDBConnection())
        clsDBManager.DBConnectionString(_server.Server, SqlServerStandInFixture.Database, False, SqlServerStandInFixture.User, "wrong")
        Assert.False(manager.TestDBConnection())
        ' The right login with an unknown database name must fail too.
        clsDBManager.DBConnectionString(_server.Server, "OtherDb", False, SqlServerStandInFixture.User, SqlServerStandInFixture.Password)
        Assert.False(manager.TestDBConnection())
    End Sub
End Class
