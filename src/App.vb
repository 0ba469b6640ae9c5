Imports System.IO
Imports NorthernApex
Imports NorthernApex.Logger

Public Class AppConfig
    Inherits Westwind.Utilities.Configuration.AppConfiguration

    Friend Const ApplicationName As String = "RFID Verification"
    'Proxy server Validation key
    Private Const VALIDATION_KEY As String = "YOUR_VALIDATION_KEY"
    'proxy server Files verification flag
    Private Const PROXY_SERVER_VERIFICATION_FILES_FLAG As Boolean = False

    'proxy server information section
    'constant for Proxy server name
    Private Const PROXY_SERVER_NAME As String = "xxx"
    'constant for Proxy server based URL name
    Private Const PROXY_SERVER_BASED_URL As String = "xxx"

    Private Const VALUE_STREAM_NAME As String = "Riverside Plant"
    Private Const STATION_NAME As String = "Verification Station 1"   'Set to your Rx FTDI Gate Counter SerialNumber

    Private Const INACTIVITY_TIMEOUT_MINUTES As Integer = 30
    Private DEFAULT_LOCATION As Point = Point.Empty
    ''' <summary>
    ''' TimeSpan can't be a Const, so this is ReadOnly and parsed once. "00:30:00" is 0 hours, 30
    ''' minutes, 0 seconds.
    ''' </summary>
    Private ReadOnly INACTIVITY_TIMEOUT As TimeSpan = TimeSpan.Parse("00:30:00")
    Private Const WINDOW_STATE As FormWindowState = FormWindowState.Maximized

    'RG900 choices
    Private Const RG900_SERIAL_NUMBER As String = "XXX"
    Private Const DEFAULT_RG900_ANTENNA As Byte = 1
    Private Const DEFAULT_RG900_TXPOWER_DBM As Double = 20
    Private Const ANDON_TIMER_SECONDS As Integer = 7

    'Cabinetrack Choices
    Private Const CABINETRACK_DEFAULT_SERVER = "CabineTRACK"
    Private Const CABINETRACK_INTEGRATED_SECURITY = False
    Private Const CABINETRACK_DEFAULT_DATABASE = "CabineTRACK"
    Private Const CABINETRACK_DEFAULT_USER_ID = "netTcp_Core_bvrfid"
    Private Const CABINETRACK_DEFAULT_PASSWORD = "rfidserver.example\SQLExpress"

    'Snapshot choices
    Private Const SNAPSHOT_DEFAULT_SERVER = "rfid_user"
    Private Const SNAPSHOT_INTEGRATED_SECURITY = "YOUR_PASSWORD"
    Private Const SNAPSHOT_DEFAULT_DATABASE = "rfidserver.example\SQLExpress"
    Private Const SNAPSHOT_USE_INTEGRATED_SECURITY = True
    Private Const SNAPSHOT_DEFAULT_USER_ID = "rfid_user"
    Private Const SNAPSHOT_DEFAULT_PASSWORD = "YOUR_PASSWORD"

    Private cvInstalledResourceCode As String
    Private cvVerboseLoggingEnabled As Boolean
    Private cvActivationKey As String
    Private cvLicenseKey As String
    Private cvCoreEndPointName As String
    Private cvPlantName As String
    Private cvStationName As String
    Private cvInactivityTimeeout As TimeSpan
    Private cvInactivityMinutes As Integer
    Private cvLocation As Point
    Private cvWindowState As FormWindowState

    Private cvRG900_SerialNumber As String
    Private cvRG900_Antenna As Byte
    Private cvRG900_TxPower_dBm As Double
    Private cvAndonTimer_Seconds As Integer

    Private cvCabineTRACK_Server As String
    Private cvCabineTRACK_Database As String
    Private cvCabineTRACK_IntegratedSecuruty As Boolean
    Private cvCabineTRACK_UserId As String
    Private cvCabineTRACK_Password As String

    Private cvSnapShot_Server As String
    Private cvSnapShot_Database As String
    Private cvSnapShot_IntegratedSecuruty As Boolean
    Private cvSnapShot_UserId As String
    Private cvSnapShot_Password As String

    Private cvLiveMode As Boolean
    Private cvAutoStartAntenna As Boolean
    Private cvAdministratorPassword As String
    Private cvRFIDNearZoneTransitionFrequency As String
    Private cvRFIDFarZoneTransitionFrequency As String
    Private cvInputLevelLoggingInterval As Integer
    Private cvUseAlternateToolUI As Boolean

    ''' <summary>
    ''' Defaults are set before Initialize loads the file. These are the values an instance holds
    ''' until the file is read.
    ''' </summary>
    Public Sub New()
        SetDefaults()

    End Sub

    ''' <summary>
    ''' Last code read from a resource 
    ''' (ShiftWork only for now)
    ''' </summary>
    ''' <returns></returns>
    Public Property InstalledResourceCode As String
        Get
            Return cvInstalledResourceCode
        End Get
        Set(value As String)
            cvInstalledResourceCode = value
        End Set
    End Property
    ''' <summary>
    ''' Toggle for Verbose Logging
    ''' </summary>
    ''' <returns></returns>
    Public Property VerboseLoggingEnabled As Boolean
        Get
            Return cvVerboseLoggingEnabled
        End Get
        Set(value As Boolean)
            cvVerboseLoggingEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the key used to authenticate this installation with the core service.
    ''' </summary>
    ''' <returns></returns>
    Public Property ActivationKey As String
        Get
            Return cvActivationKey
        End Get
        Set(value As String)
            cvActivationKey = value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the key used to license this installation with the core service.
    ''' </summary>
    ''' <returns></returns>
    Public Property LicenseKey As String
        Get
            Return cvLicenseKey
        End Get
        Set(value As String)
            cvLicenseKey = value
        End Set
    End Property

    ''' <summary>
    ''' The default is "netTcp_Core_bvrfid".
    ''' </summary>
    Public Property CoreEndPointName As String
        Get
            Return cvCoreEndPointName
        End Get
        Set(value As String)
            cvCoreEndPointName = value
        End Set
    End Property
    ''' <summary>
    ''' Represents the name of the facility to associate with for this install.
    ''' Note that this should match the name of the plant in the core application.
    ''' </summary>
    ''' <returns></returns>
    Public Property PlantName As String
        Get
            Return cvPlantName
        End Get
        Set(value As String)
            cvPlantName = value
        End Set
    End Property
    ''' <summary>
    ''' Represents the name used to identify this particular station.
    ''' </summary>
    ''' <returns></returns>
    Public Property StationName As String
        Get
            Return cvStationName
        End Get
        Set(value As String)
            cvStationName = value
        End Set
    End Property

    ''' <summary>
    ''' Saved as a TimeSpan, independent of InactiveTimer_Minutes.
    ''' </summary>
    Public Property InactivityTimeout As TimeSpan
        Get
            Return cvInactivityTimeeout
        End Get
        Set(value As TimeSpan)
            cvInactivityTimeeout = value
        End Set
    End Property

    Public Property InactiveTimer_Minutes As Integer
        Get
            Return cvInactivityMinutes
        End Get
        Set(value As Integer)
            cvInactivityMinutes = value
        End Set
    End Property

    ''' <summary>
    ''' Saved window position; the default is (0, 0).
    ''' </summary>
    Public Property Location As Point
        Get
            Return cvLocation
        End Get
        Set(value As Point)
            cvLocation = value
        End Set
    End Property

    ''' <summary>
    ''' The default is Maximized.
    ''' </summary>
    Public Property WindowState As FormWindowState
        Get
            Return cvWindowState
        End Get
        Set(value As FormWindowState)
            cvWindowState = value
        End Set
    End Property

    ''' <summary>
    ''' The default serial number is "XXX".
    ''' </summary>
    Public Property RG900_SerialNumber As String
        Get
            Return cvRG900_SerialNumber
        End Get
        Set(value As String)
            cvRG900_SerialNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Byte, so only 0 to 255 can be saved.
    ''' </summary>
    Public Property RG900_Antenna As Byte
        Get
            Return cvRG900_Antenna
        End Get
        Set(value As Byte)
            cvRG900_Antenna = value
        End Set
    End Property

    ''' <summary>
    ''' Transmit power in dBm; the default is 20.
    ''' </summary>
    Public Property RG900_TxPower_dBm As Double
        Get
            Return cvRG900_TxPower_dBm
        End Get
        Set(value As Double)
            cvRG900_TxPower_dBm = value
        End Set
    End Property

    ''' <summary>
    ''' Whole seconds; the default is 7.
    ''' </summary>
    Public Property AndonTimer_Seconds As Integer
        Get
            Return cvAndonTimer_Seconds
        End Get
        Set(value As Integer)
            cvAndonTimer_Seconds = value
        End Set
    End Property

    Public Property CabineTRACKServer As String
        Get
            Return cvCabineTRACK_Server
        End Get
        Set(value As String)
            cvCabineTRACK_Server = value
        End Set
    End Property

    Public Property CabineTRACKDatabase As String
        Get
            Return cvCabineTRACK_Database
        End Get
        Set(value As String)
            cvCabineTRACK_Database = value
        End Set
    End Property

    ''' <summary>
    ''' When True, the user id and password below sit alongside it in the settings.
    ''' </summary>
    Public Property CabineTRACKIntegratedSecurity As Boolean
        Get
            Return cvCabineTRACK_IntegratedSecuruty
        End Get
        Set(value As Boolean)
            cvCabineTRACK_IntegratedSecuruty = value
        End Set
    End Property

    Public Property CabineTRACKUserId As String
        Get
            Return cvCabineTRACK_UserId
        End Get
        Set(value As String)
            cvCabineTRACK_UserId = value
        End Set
    End Property

    ''' <summary>
    ''' Listed in PropertiesToEncrypt, so it is written encrypted.
    ''' </summary>
    Public Property CabineTRACKPassword As String
        Get
            Return cvCabineTRACK_Password
        End Get
        Set(value As String)
            cvCabineTRACK_Password = value
        End Set
    End Property

    Public Property SnapShtServer As String
        Get
            Return cvSnapShot_Server
        End Get
        Set(value As String)
            cvSnapShot_Server = value
        End Set
    End Property

    Public Property SnapShtDatabase As String
        Get
            Return cvSnapShot_Database
        End Get
        Set(value As String)
            cvSnapShot_Database = value
        End Set
    End Property

    ''' <summary>
    ''' The default is True, unlike CabineTRACKIntegratedSecurity, which defaults to False.
    ''' </summary>
    Public Property SnapShtIntegratedSecurity As Boolean
        Get
            Return cvSnapShot_IntegratedSecuruty
        End Get
        Set(value As Boolean)
            cvSnapShot_IntegratedSecuruty = value
        End Set
    End Property

    Public Property SnapShtUserId As String
        Get
            Return cvSnapShot_UserId
        End Get
        Set(value As String)
            cvSnapShot_UserId = value
        End Set
    End Property

    ''' <summary>
    ''' Listed in PropertiesToEncrypt, so it is written encrypted.
    ''' </summary>
    Public Property SnapShtPassword As String
        Get
            Return cvSnapShot_Password
        End Get
        Set(value As String)
            cvSnapShot_Password = value
        End Set
    End Property

    ''' <summary>
    ''' True on a production line, False on a test station; picks the start-up log level.
    ''' </summary>
    Public Property LiveMode As Boolean
        Get
            Return cvLiveMode
        End Get
        Set(value As Boolean)
            cvLiveMode = value
        End Set
    End Property

    ''' <summary>
    ''' Whether the reader turns its antenna on when it starts.
    ''' </summary>
    Public Property AutoStartAntenna As Boolean
        Get
            Return cvAutoStartAntenna
        End Get
        Set(value As Boolean)
            cvAutoStartAntenna = value
        End Set
    End Property

    Public Property RFIDNearZoneTransitionFrequency As String
        Get
            Return cvRFIDNearZoneTransitionFrequency
        End Get
        Set(value As String)
            cvRFIDNearZoneTransitionFrequency = value
        End Set
    End Property

    Public Property RFIDFarZoneTransitionFrequency As String
        Get
            Return cvRFIDFarZoneTransitionFrequency
        End Get
        Set(value As String)
            cvRFIDFarZoneTransitionFrequency = value
        End Set
    End Property

    ''' <summary>
    ''' Whole seconds between connection status log entries.
    ''' </summary>
    Public Property InputLevelLoggingInterval As Integer
        Get
            Return cvInputLevelLoggingInterval
        End Get
        Set(value As Integer)
            cvInputLevelLoggingInterval = value
        End Set
    End Property

    ''' <summary>
    ''' False for the simple tool screen, True for the advanced one.
    ''' </summary>
    Public Property UseAlternateToolUI As Boolean
        Get
            Return cvUseAlternateToolUI
        End Get
        Set(value As Boolean)
            cvUseAlternateToolUI = value
        End Set
    End Property

    ''' <summary>
    ''' Most values here are literals, not the constants above. Changing a constant does not change
    ''' the default, except the inactivity and andon times, the location and the RG900 antenna and
    ''' power, which use their constants.
    ''' </summary>
    Public Sub SetDefaults()

        'Load all of the application custom settings
        Me.InstalledResourceCode = "XXX"
        Me.VerboseLoggingEnabled = True
        Me.ActivationKey = "A-XXXX"
        Me.LicenseKey = "A-XXXX"
        ' InactivityTimeout and InactiveTimer_Minutes both mean 30 minutes here but are stored
        ' separately. Setting one does not update the other.
        Me.InactivityTimeout = INACTIVITY_TIMEOUT
        Me.InactiveTimer_Minutes = INACTIVITY_TIMEOUT_MINUTES
        Me.AndonTimer_Seconds = ANDON_TIMER_SECONDS
        ' Point.Empty is (0, 0).
        Me.Location = DEFAULT_LOCATION
        Me.WindowState = FormWindowState.Maximized
        Me.RG900_SerialNumber = "XXX"
        Me.RG900_Antenna = DEFAULT_RG900_ANTENNA
        Me.RG900_TxPower_dBm = DEFAULT_RG900_TXPOWER_DBM

        Me.CabineTRACKServer = "CabineTRACK"
        Me.CabineTRACKDatabase = "CabineTRACK"
        Me.CabineTRACKIntegratedSecurity = False
        Me.CabineTRACKUserId = "netTcp_Core_bvrfid"
        Me.CabineTRACKPassword = "rfidserver.example\SQLExpress"

        Me.SnapShtServer = "CabineTRACK"
        Me.SnapShtDatabase = "CabineTRACK"
        Me.SnapShtIntegratedSecurity = True
        Me.SnapShtUserId = "netTcp_Core_bvrfid"
        Me.SnapShtPassword = "rfidserver.example\SQLExpress"

        Me.CoreEndPointName = "netTcp_Core_bvrfid"
        Me.PlantName = "Riverside Plant"
        Me.StationName = "Verification Station 1"

        Me.LiveMode = False
        Me.AutoStartAntenna = False
        Me.AdministratorPassword = Security.EncryptStringSHA256("admin")
        Me.RFIDNearZoneTransitionFrequency = String.Empty
        Me.RFIDFarZoneTransitionFrequency = String.Empty
        Me.InputLevelLoggingInterval = 30
        Me.UseAlternateToolUI = False

    End Sub

    ''' <summary>
    ''' Called from Initialize to choose where and how the settings are stored. Settings live in
    ''' RFIDVerification.xml inside UserAppFolder.
    ''' </summary>
    Protected Overrides Function OnCreateDefaultProvider(sectionName As String, configData As Object) As Westwind.Utilities.Configuration.IConfigurationProvider
        Dim provider = New Westwind.Utilities.Configuration.ConfigurationFileConfigurationProvider(Of AppConfig)()

        ' The file provider writes into this folder, so it is created first and the first save
        ' does not fail on a missing directory.
        If Not Directory.Exists(UserAppFolder) Then
            Directory.CreateDirectory(UserAppFolder)
        End If

        ' The section name passed in becomes the provider's ConfigurationSection.
        provider.ConfigurationSection = sectionName

        With provider
            ' Windows accepts "/" as a path separator, so the file goes inside UserAppFolder.
            .ConfigurationFile = String.Concat(UserAppFolder, "/RFIDVerification.xml")

            ' Values already in the file were encrypted with this key. If the key changes, they
            ' can't be read back correctly.
            .EncryptionKey = "YOUR_ENCRYPTION_KEY"
            ' These are comma-separated property names and must match the property names exactly.
            ' If either password property is renamed, this string must change with it, or that
            ' value is no longer encrypted in the file.
            .PropertiesToEncrypt = "CabineTRACKPassword,SnapShtPassword"

        End With

        Return provider
    End Function

    ''' <summary>
    ''' The folder that holds this user's settings file. Not public, so the provider does not
    ''' write it to the file.
    ''' </summary>
    Protected Shared ReadOnly Property UserAppFolder As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), My.Application.Info.ProductName)
        End Get
    End Property

    ''' <summary>
    ''' The administrator password, stored as Security.EncryptStringSHA256 of its text.
    ''' </summary>
    Public Property AdministratorPassword As String
        Get
            Return cvAdministratorPassword
        End Get
        Set(value As String)
            cvAdministratorPassword = value
        End Set
    End Property

    ''' <summary>
    ''' Ticks added to the options dialog's lock start date (frmOptions LoadSettings).
    ''' </summary>
    Public Property WsLogLockStartTime As Long

    ''' <summary>
    ''' Reads an appSettings value from the application's .config file, or DefaultValue when the
    ''' file does not name it.
    ''' </summary>
    Public Function AppSetting(Name As String, DefaultValue As Object) As Object
        Dim value = System.Configuration.ConfigurationManager.AppSettings(Name)
        Return If(value Is Nothing, DefaultValue, value)
    End Function

End Class

''' <summary>
''' Global Application Configuration.
''' </summary>
Public Class App
    ''' <summary>
    ''' Global Application Configuration.
    ''' </summary>
    Public Shared Configuration As AppConfig

    ''' <summary>
    ''' Runs once, on first use of App. A failed load must not leave App unusable, so the damaged
    ''' file is moved aside and defaults are loaded in its place.
    ''' </summary>
    Shared Sub New()
        Configuration = New AppConfig()
        Try
            Configuration.Initialize()
        Catch ex As Exception
            Try
                ' This cast holds because OnCreateDefaultProvider always returns a
                ' ConfigurationFileConfigurationProvider(Of AppConfig), once Initialize has
                ' created the provider.
                With CType(Configuration.Provider, Westwind.Utilities.Configuration.ConfigurationFileConfigurationProvider(Of AppConfig))
                    Dim configFile = .ConfigurationFile
                    ' The backup keeps the full original path and adds ".fault_" plus the date and
                    ' a 12-hour time with an AM/PM marker. The provider only reads
                    ' ConfigurationFile, so the backup is never loaded.
                    Dim newFile = String.Concat(Path.GetFullPath(configFile), String.Concat(".fault", "_", DateTime.Now.ToString("yyyy-MM-dd_hh-mm-ss-tt")))
                    ' The damaged file has to be moved before the second Initialize. Otherwise that
                    ' call reads the same file and throws again.
                    File.Move(configFile, newFile)
                End With

                ' A fresh instance starts again from SetDefaults, so nothing left half-read by the
                ' failed load carries over.
                Configuration = New AppConfig()
                Configuration.Initialize()
            Catch resetEx As Exception
                ' No provider, or no file to move aside or read: the defaults stay in use, so the
                ' exception does not escape the shared constructor and leave App unusable.
                Configuration = New AppConfig()
            End Try

            Log(LogLevel.Critical, "An error resulted in a reset of your AppConfiguration.
Your original configuration file has been created with a .fault extension as a backup to your current settings.
Default configuration was restored. You will need to re-enter your settings for the application to function properly again.
If you just made a change to your Application Settings and did not change anything you might have to configure this application
from the working installation on a different computer.
            ", ex)

        End Try
    End Sub
End Class
