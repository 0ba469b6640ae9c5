Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports RFIDVerification.AppProperties

Public Module Globals

    '---------------------------------------------------------------------------------------------------------
    ' Name: LASTINPUTINFO
    ' Purpose: Define structure for determining key strokes / mouse clicks
    '---------------------------------------------------------------------------------------------------------
    Public Structure LASTINPUTINFO
        Public cbSize As UInteger
        Public dwTime As UInteger
    End Structure

    '---------------------------------------------------------------------------------------------------------
    ' Name: GetLastInputInfo
    ' Purpose: Define API for determining key strokes / mouse clicks
    '---------------------------------------------------------------------------------------------------------
    Declare Function GetLastInputInfo Lib "user32.dll" (ByRef plii As LASTINPUTINFO) As Boolean

    ''' <summary>
    ''' These are shared by every form through the module. They stay empty until set elsewhere.
    ''' </summary>
    Public mEmployeeNbr As String = String.Empty
    Public mRunNumber As String = String.Empty

    '---------------------------------------------------------------------------------------------------------
    ' Name: GetIdleTimeSpan
    ' Purpose: Determine how long the operator has been idle (no key strokes / mouse clicks)
    '---------------------------------------------------------------------------------------------------------
    Public Function GetIdleTimeSpan() As TimeSpan

        Dim LastInputInfo As New LASTINPUTINFO
        ' The API requires cbSize to be set before the call. Two UIntegers make it 8 bytes.
        LastInputInfo.cbSize = Marshal.SizeOf(LastInputInfo)
        LastInputInfo.dwTime = 0

        Dim Returnedts As TimeSpan = TimeSpan.Zero

        ' If the call fails, the span stays zero, so callers see the operator as just active.
        If GetLastInputInfo(LastInputInfo) Then
            ' Both values count milliseconds since system start and wrap at 32 bits (TickCount goes
            ' negative after 24.9 days). Integer minus UInteger widens to Long in Visual Basic; the
            ' mask keeps the 32-bit difference. Example: TickCount 125000 and dwTime 120000 give
            ' 5000 ms, which is 5 seconds idle.
            Returnedts = TimeSpan.FromMilliseconds((Environment.TickCount - LastInputInfo.dwTime) And &HFFFFFFFFL)
        End If

        Return Returnedts

    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name: GetLastUserInputTime
    ' Purpose: Determine the time of the last key stroke or mouse click
    '---------------------------------------------------------------------------------------------------------
    Public Function GetLastUserInputTime() As Date

        Dim lipi As New LASTINPUTINFO
        lipi.cbSize = Marshal.SizeOf(lipi)
        If GetLastInputInfo(lipi) Then
            Return Date.Now.Subtract(TimeSpan.FromMilliseconds((Environment.TickCount - lipi.dwTime) And &HFFFFFFFFL))
        Else
            ' Nothing for a Date is Date.MinValue (year 1), so callers must test for that value
            ' rather than for a missing date.
            Return Nothing
        End If

    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name:     ReadSettings
    ' Purpose:  Read the saved settings again into App.Configuration
    '---------------------------------------------------------------------------------------------------------
    Public Sub ReadSettings()
        App.Configuration.Read()
    End Sub

    '---------------------------------------------------------------------------------------------------------
    ' Name:     InitializeDatabase
    ' Purpose:  Point the database manager at the primary (snapshot) database from the settings
    '---------------------------------------------------------------------------------------------------------
    Public Sub InitializeDatabase()
        clsDBManager.DBConnectionString(App.Configuration.SnapShtServer, App.Configuration.SnapShtDatabase, App.Configuration.SnapShtIntegratedSecurity, App.Configuration.SnapShtUserId, App.Configuration.SnapShtPassword)
    End Sub

    '---------------------------------------------------------------------------------------------------------
    ' Name:     GetConnection
    ' Purpose:  A new, not yet opened, SQL Server connection for a connection string
    '---------------------------------------------------------------------------------------------------------
    Public Function GetConnection(ByVal connectionString As String) As SqlConnection
        Return New SqlConnection(connectionString)
    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name:     SetupLogging
    ' Purpose:  Start the logger and log in detail when verbose logging is turned on
    '---------------------------------------------------------------------------------------------------------
    Public Sub SetupLogging()
        If Not NorthernApex.Logger.Logger.Initialized Then
            NorthernApex.Logger.Logger.Initialize()
        End If
        NorthernApex.Logger.Logger.EnableLogging = True
        NorthernApex.Logger.Logger.SetLoggingLevel(If(App.Configuration.VerboseLoggingEnabled, NorthernApex.Logger.LogLevel.Debug, NorthernApex.Logger.LogLevel.Info))
    End Sub

    '---------------------------------------------------------------------------------------------------------
    ' Name:     GetHostAddress
    ' Purpose:  The name this computer is known by on the network
    '---------------------------------------------------------------------------------------------------------
    Public Function GetHostAddress() As String
        Return Net.Dns.GetHostName()
    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name: GetCommonAppDataPath
    ' Purpose: Get the "Common Application Data" path
    '---------------------------------------------------------------------------------------------------------
    Function GetCommonAppDataPath() As String

        ' Static keeps the path for the life of the process, so it is built only once. For a
        ' String, "= Nothing" is also true for an empty string, so an empty result would be
        ' rebuilt on the next call.
        Static path As String = Nothing
        If path = Nothing Then
            path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            ' The folder is CommonApplicationData\CompanyName\ProductName, taken from the assembly
            ' information.
            path = System.IO.Path.Combine(path, My.Application.Info.CompanyName)
            path = System.IO.Path.Combine(path, My.Application.Info.ProductName)
        End If

        Return path

    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name: GetAppProgramPath
    ' Purpose: Get the application's program data path
    '---------------------------------------------------------------------------------------------------------
    Function GetAppProgramPath() As String

        Static progPath As String = Nothing
        If progPath = Nothing Then
            ' This uses CommonProgramFiles, not the program data folder, under the same company
            ' and product subfolders.
            progPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles)
            progPath = System.IO.Path.Combine(progPath, My.Application.Info.CompanyName)
            progPath = System.IO.Path.Combine(progPath, My.Application.Info.ProductName)
        End If

        Return progPath

    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name: GetTableName()
    ' Purpose: Determine which table we will be using from the SQL Server database
    '---------------------------------------------------------------------------------------------------------
    Public Function GetTableName() As String

        Dim mTableName As String = "CWS_TAG_INFORMATION" 'Default table name

        ' The test table is used only when the setting compares equal to True. Any other value,
        ' or no setting, keeps the live table.
        If ((App.Configuration.AppSetting("UseTestTable", False)) = True) Then
            mTableName = "TEST_CWS_TAG_INFORMATION" 'Test table name
        End If

        Return mTableName

    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name:     GetPrimaryConnectionString
    ' Purpose:  Build the connection string for the primary database from the configuration
    '---------------------------------------------------------------------------------------------------------
    Friend Function GetPrimaryConnectionString() As String
        Return BuildSqlConnectionString(App.Configuration.SnapShtServer, App.Configuration.SnapShtDatabase, App.Configuration.SnapShtIntegratedSecurity, App.Configuration.SnapShtUserId, App.Configuration.SnapShtPassword)
    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name:     GetSecondaryConnectionString
    ' Purpose:  Build the connection string for the secondary database from the configuration
    '---------------------------------------------------------------------------------------------------------
    Friend Function GetSecondaryConnectionString() As String
        Return BuildSqlConnectionString(App.Configuration.CabineTRACKServer, App.Configuration.CabineTRACKDatabase, App.Configuration.CabineTRACKIntegratedSecurity, App.Configuration.CabineTRACKUserId, App.Configuration.CabineTRACKPassword)
    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name:     BuildSqlConnectionString
    ' Purpose:  Build a SQL Server connection string using either integrated security or a user name
    '           and password
    '---------------------------------------------------------------------------------------------------------
    Friend Function BuildSqlConnectionString(ByVal serverName As String, ByVal databaseName As String, _
               ByVal useIntegratedSecurity As Boolean, ByVal userName As String, ByVal password As String) As String

        Dim builder As New SqlConnectionStringBuilder
        builder.ApplicationName = My.Application.Info.ProductName
        builder.ConnectTimeout = 30
        builder.DataSource = serverName
        builder.InitialCatalog = databaseName

        ' With integrated security, the user name and password are not placed in the string at
        ' all.
        If useIntegratedSecurity Then
            builder.IntegratedSecurity = True
        Else
            builder.IntegratedSecurity = False
            builder.UserID = userName
            builder.Password = password
        End If

        ' The builder quotes values that contain separators, so names cannot break the key/value
        ' format.
        Return builder.ConnectionString

    End Function

    '---------------------------------------------------------------------------------------------------------
    ' Name:     CreateConnectionString
    ' Purpose:  Create a new connection String
    '           Notes: If UseIntegragedSecurity is not supplied then Use UID/PW
    '---------------------------------------------------------------------------------------------------------
    Public Function CreateConnectionString(ByVal ServerName As String, ByVal DB As String, _
               ByVal UID As String, ByVal PW As String, Optional ByVal UseIntegragedSecurity As Integer = 0) As String

        Dim ConnectionString As String = ""

        ' Only 0 and 1 are handled. Any other value returns an empty string. Only the integrated
        ' branch sets a 60-second timeout.
        If UseIntegragedSecurity = 1 Then

            'SQL Server 2005 configured to use Windows and SQL User name and Password
            ConnectionString = "Provider=SQLNCLI10;Server=" & ServerName & ";Database=" & DB & ";Trusted_Connection=yes;Connection Timeout=60"
            Return ConnectionString

        ElseIf UseIntegragedSecurity = 0 Then

            'SQL Server 2005 configured to use Windows and SQL User name and Password 
            ConnectionString = "Provider=SQLNCLI10;Server=" & ServerName & ";Database=" & DB & ";Trusted_Connection=no;Uid=" & UID & ";Pwd=" & PW
            Return ConnectionString

        Else
            Return ConnectionString
        End If

    End Function

    ''' <summary>
    ''' TestedConnectionString is written only on success, so on failure the caller's value stays
    ''' unchanged. A message box is shown in every case.
    ''' </summary>
    Public Function TestSQLConnectionString(ByVal ConnectionString As String, ByRef TestedConnectionString As String) As Boolean

        Dim blnStatus As Boolean = False

        Try
            ' Using disposes the connection even when Open throws.
            Using Connection As New SqlConnection
                Connection.ConnectionString = ConnectionString
                Connection.Open()
                Connection.Close()
            End Using
            TestedConnectionString = ConnectionString
            blnStatus = True
            MessageBox.Show("Connection was successful.", "Connection Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Return blnStatus

    End Function

    ''' <summary>
    ''' A helper class to store a Code string and a related integer value, which
    ''' can be bound into ComboBoxes using DisplayMember and ValueMember, and
    ''' to set drop downs on DataGridViews.
    ''' </summary>
    ''' <remarks>This way - you don't need a field that is revealed on a data set.</remarks>
    Public Class CodeInfo

        Public Code As String
        Public Data1 As String
        ''' <summary>
        ''' No constructor sets IsGlaze, so it stays False unless the field is assigned directly.
        ''' </summary>
        Public IsGlaze As Boolean
        Public IsSPCCHR As Boolean

        Public Sub New()

        End Sub

        Public Sub New(ByVal Code As String, ByVal Data1 As String)
            Me.Code = Code
            Me.Data1 = Data1
        End Sub

        Public Sub New(ByVal Code As String, ByVal Data1 As String, ByVal IsSPCCHR As Boolean)
            ' Code and Data1 are set by the two-argument constructor before IsSPCCHR.
            Me.New(Code, Data1)
            Me.IsSPCCHR = IsSPCCHR
        End Sub

        Public ReadOnly Property ButtonText() As String
            Get
                ' Example: Code "A1" with Data1 "Red" gives "Code : A1 - Name : Red".
                Return "Code : " & Me.Code & " - Name : " & Me.Data1
            End Get
        End Property

        Overrides Function ToString() As String
            Return String.Format("Code = {0}, Data1 = {1}, IsGlaze = {2}, IsSPCCHR = {3}", Me.Code, Me.Data1, Me.IsGlaze.ToString(), Me.IsSPCCHR.ToString())
        End Function
    End Class


End Module
