Imports System.Reflection
Imports System.Threading

' The tests share App.Configuration, the settings file and the program's main window, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class RFIDTagManagerTests

    ''' <summary>
    ''' Maintenance is private and takes one argument, so it is called through reflection with
    ''' Nothing for that argument.
    ''' </summary>
    Private Shared Sub Purge(manager As RFIDTagManager)
        ' The purge runs on a 60 s timer; the test calls its procedure directly.
        GetType(RFIDTagManager).GetMethod("Maintenance", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(manager, {Nothing})
    End Sub

    ''' <summary>
    ''' With a 200 ms timeout, the first sight of a tag gives NewTag and a repeat within the timeout
    ''' gives DupOrError. After 300 ms it gives TagExpired, and that read starts a new window, so
    ''' the next repeat is a duplicate again. UpsertTag's result is compared with the codes
    ''' converted by CInt.
    ''' </summary>
    <Fact>
    Public Sub NewTagThenRepeatThenReReadAfterTheTimeout()
        Dim manager As New RFIDTagManager(200)
        Assert.Equal(CInt(TagManagerRetCode.NewTag), manager.UpsertTag("E200001"))
        Assert.Equal(CInt(TagManagerRetCode.DupOrError), manager.UpsertTag("E200001"))
        Thread.Sleep(300)
        Assert.Equal(CInt(TagManagerRetCode.TagExpired), manager.UpsertTag("E200001"))
        Assert.Equal(CInt(TagManagerRetCode.DupOrError), manager.UpsertTag("E200001"))
    End Sub

    ''' <summary>
    ''' OLD was last seen 300 ms ago, past the 200 ms timeout, and FRESH was seen just now. After
    ''' the purge OLD is new again, while FRESH is still a duplicate.
    ''' </summary>
    <Fact>
    Public Sub PurgeForgetsOnlyExpiredTags()
        Dim manager As New RFIDTagManager(200)
        manager.UpsertTag("OLD")
        Thread.Sleep(300)
        manager.UpsertTag("FRESH")
        Purge(manager)
        Assert.Equal(CInt(TagManagerRetCode.NewTag), manager.UpsertTag("OLD"))
        Assert.Equal(CInt(TagManagerRetCode.DupOrError), manager.UpsertTag("FRESH"))
    End Sub
End Class

Public Class ConfigurationTests

    ''' <summary>
    ''' The settings are written through the shared App.Configuration and the file is read as plain
    ''' text. The station name must appear in it and neither password may. A fresh AppConfig then
    ''' reads both passwords back in clear text.
    ''' </summary>
    <Fact>
    Public Sub SettingsAreWrittenAndReadBackWithPasswordsEncrypted()
        App.Configuration.SnapShtPassword = "s3cret-snap"
        App.Configuration.CabineTRACKPassword = "s3cret-cab"
        App.Configuration.StationName = "Station Under Test"
        Assert.True(App.Configuration.Write(), App.Configuration.ErrorMessage)

        ' The settings file path comes from the Westwind file provider behind the configuration.
        Dim file = CType(App.Configuration.Provider, Westwind.Utilities.Configuration.ConfigurationFileConfigurationProvider(Of AppConfig)).ConfigurationFile
        Dim text = IO.File.ReadAllText(file)
        Assert.Contains("Station Under Test", text)
        Assert.DoesNotContain("s3cret", text)

        Dim reread As New AppConfig()
        reread.Initialize()
        Assert.Equal("Station Under Test", reread.StationName)
        Assert.Equal("s3cret-snap", reread.SnapShtPassword)
        Assert.Equal("s3cret-cab", reread.CabineTRACKPassword)
    End Sub

    ''' <summary>Runs in its own AppDomain, so App's shared constructor meets the damaged file.</summary>
    Public Class RecoveryProbe
        Inherits MarshalByRefObject

        ''' <summary>
        ''' Writes 77 for RG900_Antenna, then replaces every quoted "77" in the file with text that
        ''' is not a number. Only after that is App.Configuration touched, so its first use in this
        ''' domain loads the damaged file. It returns the loaded station name and the file path
        ''' joined by "|".
        ''' </summary>
        Public Function LoadAfterDamage() As String
            Dim probe As New AppConfig()
            probe.Initialize()
            Dim file = CType(probe.Provider, Westwind.Utilities.Configuration.ConfigurationFileConfigurationProvider(Of AppConfig)).ConfigurationFile
            probe.StationName = "Damaged Station"
            probe.RG900_Antenna = 77
            probe.Write()
            IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("""77""", """not a number"""))
            Return App.Configuration.StationName & "|" & file
        End Function

        ''' <summary>
        ''' XDG_CONFIG_HOME is set to a path below an ordinary file, so no settings folder can be
        ''' created there; App.Configuration is first touched after that.
        ''' </summary>
        Public Function LoadWithoutASettingsFolder(Blocked As String) As String
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Blocked)
            Return App.Configuration.StationName
        End Function
    End Class

    ''' <summary>
    ''' After loading the damaged file, the station name is the default "Verification Station 1",
    ''' and a file named RFIDVerification.xml.fault_* sits beside the settings file.
    ''' </summary>
    <Fact>
    Public Sub DamagedSettingsFileIsMovedAsideAndDefaultsLoaded()
        ' A new AppDomain with the same setup has its own, not yet initialized, App shared state,
        ' so App's shared constructor runs again there.
        Dim domain = AppDomain.CreateDomain("recovery", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dim probe = CType(domain.CreateInstanceAndUnwrap(GetType(RecoveryProbe).Assembly.FullName, GetType(RecoveryProbe).FullName), RecoveryProbe)
            Dim result = probe.LoadAfterDamage().Split("|"c)
            Assert.Equal("Verification Station 1", result(0))
            Dim folder = IO.Path.GetDirectoryName(result(1))
            Assert.NotEmpty(IO.Directory.GetFiles(folder, "RFIDVerification.xml.fault_*"))
        Finally
            AppDomain.Unload(domain)
        End Try
    End Sub

    <Fact>
    Public Sub DefaultsAreLoadedWhenTheSettingsFolderCannotBeMade()
        ' Environment variables belong to the process, not to an AppDomain, so the value the probe
        ' changes must be saved here and restored in Finally.
        Dim configHome = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Dim notAFolder = IO.Path.GetTempFileName()
        Dim domain = AppDomain.CreateDomain("no-folder", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dim probe = CType(domain.CreateInstanceAndUnwrap(GetType(RecoveryProbe).Assembly.FullName, GetType(RecoveryProbe).FullName), RecoveryProbe)
            ' The probe's path is "config" under a temporary file, so creating it as a folder has
            ' to fail.
            Assert.Equal("Verification Station 1", probe.LoadWithoutASettingsFolder(IO.Path.Combine(notAFolder, "config")))
        Finally
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", configHome)
            AppDomain.Unload(domain)
            IO.File.Delete(notAFolder)
        End Try
    End Sub
End Class

Public Class ConnectionStringTests

    <Fact>
    Public Sub PrimaryIsTheSnapshotDatabaseAndSecondaryTheCabineTRACKDatabase()
        ' The primary string is built only from the SnapSht settings and the secondary only from
        ' the CabineTRACK settings; with integrated security the secondary carries no user ID.
        With App.Configuration
            .SnapShtServer = "snap-host" : .SnapShtDatabase = "SnapDb" : .SnapShtIntegratedSecurity = False
            .SnapShtUserId = "snapuser" : .SnapShtPassword = "snappw"
            .CabineTRACKServer = "cab-host" : .CabineTRACKDatabase = "CabDb" : .CabineTRACKIntegratedSecurity = True
        End With
        Dim primary As New SqlClient.SqlConnectionStringBuilder(Globals.GetPrimaryConnectionString())
        Assert.Equal("snap-host", primary.DataSource)
        Assert.Equal("SnapDb", primary.InitialCatalog)
        Assert.Equal("snapuser", primary.UserID)
        Assert.Equal("snappw", primary.Password)
        Assert.False(primary.IntegratedSecurity)

        Dim secondary As New SqlClient.SqlConnectionStringBuilder(Globals.GetSecondaryConnectionString())
        Assert.Equal("cab-host", secondary.DataSource)
        Assert.Equal("CabDb", secondary.InitialCatalog)
        Assert.True(secondary.IntegratedSecurity)
        Assert.Equal("", secondary.UserID)
    End Sub

    <Fact>
    Public Sub WithNoTestTableSettingTheLiveTableIsUsed()
        ' With no test-table setting configured, the live table name is returned.
        Assert.Equal("CWS_TAG_INFORMATION", Globals.GetTableName())
    End Sub

    <Fact>
    Public Sub DBManagerBuildsAndKeepsItsConnectionString()
        ' A user-and-password string quotes every value, including the application name, and is
        ' also kept in SQLConnectionString. The integrated-security string leaves out the user and
        ' password and does not quote the application name.
        Dim withUser = clsDBManager.DBConnectionString("SRV01", "Items", False, "bob", "pw")
        Assert.Equal("Server='SRV01'; Database='Items'; User ID='bob'; Password='pw'; Application Name='RFIDVerification';", withUser)
        Assert.Equal(withUser, clsDBManager.SQLConnectionString)
        Assert.Equal("Server='SRV01'; Database='Items'; Integrated Security=true; Application Name=RFIDVerification;", clsDBManager.DBConnectionString("SRV01", "Items", True, "bob", "pw"))
    End Sub
End Class

Public Class SecurityTests

    <Fact>
    Public Sub HashesMatchKnownDigests()
        ' The expected strings are fixed outputs for the input "abc"; the HMAC cases also use the
        ' key "key". Any change to the algorithm or to how the digest is encoded as text breaks
        ' them.
        Assert.Equal("kAFQmDzST7DWlj99KOF/cg==", Security.EncryptStringMD5("abc"))
        Assert.Equal("qZk+NkcGgWq6PiVxeFDCbJzQ2J0=", Security.EncryptStringSHA1("abc"))
        Assert.Equal("ungWv48Bz+pBQUDeXa4iI7ADYaOWF3qctBD/YfIAFa0=", Security.EncryptStringSHA256("abc"))
        Assert.Equal("ywB1P0WjXou1oD1pmsZQBycsMqsO3tFjGotgWkP/W+2AhgcroefMI1i67KE0yCWn", Security.EncryptStringSHA384("abc"))
        Assert.Equal("3a81oZNherrMQXNJriBBMRLm+k6JqX6iCp7u5ktV05ohkpkqJ0/BqDa6PCOj/uu9RU1EI2Q86A4qmslPpUyknw==", Security.EncryptStringSHA512("abc"))
        Assert.Equal("0v6YBj+HawMZOvtJtJeVkQ==", Security.EncryptStringHMACMD5("abc", "key"))
        Assert.Equal("nBluMtwBdfhvSxy4konWYZ3mvuaZ5MN45oMJ7Zehpqs=", Security.EncryptStringHMACSHA256("abc", "key"))
        Assert.Equal("Z/3Oc46/xzcrzTjwPAI7V0ZyTRg=", Security.EncryptStringHMACRIPEMD160("abc", "key"))
    End Sub
End Class
