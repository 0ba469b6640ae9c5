' Fills the options form from App.Configuration and sets which of its controls are enabled.
' LoadSettings binds the form, its tab, group boxes and checkboxes to the configuration, mostly
' through _formValidator. The proxy and remote-database groups are bound only when
' chkIsMasterServer or chkIsLocalDb is unchecked, so those two checkboxes must be bound first.
' UpdateCheckboxStates turns the same two checkboxes into Enabled flags for the dependent labels
' and groups.
Imports NorthernApex
Imports NorthernApex.Windows.Forms
Imports App.Singletons

Partial Class frmOptions
    Inherits Form

#Region "Private Variables"
#End Region


#Region "[ MAIN METHODS ]"
    ''' <summary>
    ''' Keep this order: chkIsLocalDb and chkIsMasterServer are bound before their Checked values
    ''' are tested further down.
    ''' </summary>
    Private Sub LoadSettings()
        ' General
        NorthernApex.Serialization.DataBind(Me, App.Configuration)
        NorthernApex.Serialization.DataBind(_formValidator, Me, App.Configuration)

        NorthernApex.Serialization.DataBind(_formValidator, tabRG900RFID, App.Configuration)

        ' FTDI Controller
        NorthernApex.Serialization.DataBind(gbFtdiController, App.Configuration)

        ' Barcode Reader
        Dim lockStart As New DateTime(EmbeddedResourceReader.ReadInt64(17980))
        ' The picker shows a base DateTime, built from ticks read from the embedded resource, plus
        ' WsLogLockStartTime taken as a tick offset. For example, 36,000,000,000 ticks shows one
        ' hour after the base.
        NorthernApex.Serialization.DataBind(dtpWsLogLockStartTime, lockStart.AddTicks(App.Configuration.WsLogLockStartTime))
        ' The extra arguments are read from fixed resource offsets, and the last two Int32 values
        ' become Booleans by testing them against zero.
        NorthernApex.Serialization.DataBind(_formValidator, gbBarcodeReader, App.Configuration, EmbeddedResourceReader.ReadInt32(17988), EmbeddedResourceReader.ReadInt32(17992), EmbeddedResourceReader.ReadInt32(17996) <> 0, EmbeddedResourceReader.ReadInt32(18000) <> 0)

        NorthernApex.Serialization.DataBind(chkIsLocalDb, App.Configuration)
        NorthernApex.Serialization.DataBind(chkIsMasterServer, App.Configuration)

        ' Scale
        NorthernApex.Serialization.DataBind(chkEnableScaleRejectOffset, NorthernApex.Serialization.GetConfigValue(chkEnableScaleRejectOffset, App.Configuration))
        ' As with the barcode group, the two trailing Int32 values are passed as
        ' nonzero-means-True flags.
        NorthernApex.Serialization.DataBind(_formValidator, gbScale, App.Configuration, EmbeddedResourceReader.ReadDouble(18004), EmbeddedResourceReader.ReadDouble(18012), EmbeddedResourceReader.ReadInt32(18020), EmbeddedResourceReader.ReadInt32(18024) <> 0, EmbeddedResourceReader.ReadInt32(18028) <> 0)

        ' Servers
        NorthernApex.Serialization.DataBind(_formValidator, grpCabinetTrack, App.Configuration)
        NorthernApex.Serialization.DataBind(_formValidator, gbSlaveServerConnectivity, App.Configuration)

        ' For a master server these groups are not bound and keep whatever values they already
        ' hold.
        If Not chkIsMasterServer.Checked Then
            NorthernApex.Serialization.DataBind(_formValidator, gbProxyServerConnectivity, App.Configuration)
            NorthernApex.Serialization.DataBind(_formValidator, gbProxyDb, App.Configuration)
        End If

        ' Records the secondary connection string as it stands when the settings load.
        _storedCabineTRACKConnectionString = Globals.GetSecondaryConnectionString()

        ' Database
        NorthernApex.Serialization.DataBind(_formValidator, gbSnapShot, App.Configuration)
        NorthernApex.Serialization.DataBind(_formValidator, gbSlaveDb, App.Configuration)

        ' When the database is local, the remote groups are not bound.
        If Not chkIsLocalDb.Checked Then
            NorthernApex.Serialization.DataBind(_formValidator, gbRemoteDbConnectivity, App.Configuration)
            NorthernApex.Serialization.DataBind(_formValidator, gbRemoteDb, App.Configuration)
        End If

        _storedSnapshotConnectionString = Globals.GetPrimaryConnectionString()
    End Sub

    Private Sub UpdateCheckboxStates()
        ' Each flag turns the checkbox into 1 or 0 and compares it with a resource value. If
        ' chkIsLocalDb is checked (1), the label is enabled only when the value read is 1.
        lblRemoteDbConnectivity.Enabled = (If(chkIsLocalDb.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18032))
        lblRemoteDb.Enabled = (If(chkIsLocalDb.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18036))
        gbRemoteDbConnectivity.Enabled = (If(chkIsLocalDb.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18040))
        gbRemoteDb.Enabled = (If(chkIsLocalDb.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18044))
        lblProxyServerConnectivity.Enabled = (If(chkIsMasterServer.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18048))
        lblProxyDb.Enabled = (If(chkIsMasterServer.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18052))
        gbProxyServerConnectivity.Enabled = (If(chkIsMasterServer.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18056))
        gbProxyDb.Enabled = (If(chkIsMasterServer.Checked, 1, 0) = EmbeddedResourceReader.ReadInt32(18060))
    End Sub

#End Region


End Class
