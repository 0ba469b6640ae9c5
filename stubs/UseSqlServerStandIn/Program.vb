Imports System.Configuration
Imports System.Data.SqlClient

' A step of start.sh, not part of the program: points the program's database connections at the SQL
' Server stand-in (stubs/SqlServerStandIn) that start.sh has started on this machine, with SQL Server
' authentication. The SnapSht* and CabineTRACK* settings are written through the program's own
' AppConfig (the passwords encrypted, as the program writes them); connstringCWS_CWSSnapshot, the
' application setting the TableAdapters start from, goes into the .config file of the program PROGRAM
' (its path).
'
'   mono UseSqlServerStandIn.exe SERVER DATABASE USER PASSWORD PROGRAM
Module Program
    Function Main(args As String()) As Integer
        If args.Length <> 5 Then
            Console.Error.WriteLine("usage: mono UseSqlServerStandIn.exe SERVER DATABASE USER PASSWORD PROGRAM")
            Return 2
        End If
        Dim server = args(0), database = args(1), user = args(2), password = args(3)
        With RFIDVerification.App.Configuration
            .SnapShtServer = server : .SnapShtDatabase = database : .SnapShtIntegratedSecurity = False
            .SnapShtUserId = user : .SnapShtPassword = password
            .CabineTRACKServer = server : .CabineTRACKDatabase = database : .CabineTRACKIntegratedSecurity = False
            .CabineTRACKUserId = user : .CabineTRACKPassword = password
            If Not .Write() Then
                Console.Error.WriteLine("The settings were not written: " & .ErrorMessage)
                Return 1
            End If
        End With

        ' Mono reads an application setting from applicationSettings (not from connectionStrings).
        Dim builder As New SqlConnectionStringBuilder With {.DataSource = server, .InitialCatalog = database, .IntegratedSecurity = False, .UserID = user, .Password = password}
        Dim config = ConfigurationManager.OpenExeConfiguration(args(4))
        Dim group = config.GetSectionGroup("applicationSettings")
        If group Is Nothing Then
            group = New ApplicationSettingsGroup()
            config.SectionGroups.Add("applicationSettings", group)
        End If
        Dim section = CType(group.Sections.Get("RFIDVerification.My.MySettings"), ClientSettingsSection)
        If section Is Nothing Then
            section = New ClientSettingsSection()
            group.Sections.Add("RFIDVerification.My.MySettings", section)
        End If
        Dim setting = section.Settings.Get("connstringCWS_CWSSnapshot")
        If setting Is Nothing Then
            setting = New SettingElement("connstringCWS_CWSSnapshot", SettingsSerializeAs.String)
            section.Settings.Add(setting)
        End If
        setting.Value.ValueXml = New Xml.XmlDocument().CreateElement("value")
        setting.Value.ValueXml.InnerText = builder.ConnectionString
        config.Save()
        Return 0
    End Function
End Module
