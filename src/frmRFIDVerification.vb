' Declares the state of a Windows Forms window that ties together several pieces: an RFID reader
' control, a barcode engine and scanner, a host client link, master/detail run-verification table
' adapters, and fields for tag tracking and andon status. Several flags and the andon error take
' their first values from stored integers, read as the form is constructed, so those values do not
' depend on any connected device. The constructor builds the designer controls. IsReaderConnected
' reports reader status and falls back to a stored value until a reader control is assigned.
Imports NorthernApex
Imports NorthernApex.CabineTRACK.AWC
Imports NorthernApex.CabineTRACK.CWS.Comm
Imports NorthernApex.Zebra.BarcodeEngine
Imports System.Data.SqlClient
Imports Westwind.Utilities
Imports NorthernApex.RFID.ThingMagic
Imports System.Xml.Serialization
Imports App.Singletons

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

#Region "Private Members"

    ' RFID Members    
    Private _readerControl As M5eControl
    ''' <summary>
    ''' The barcode engine is created with the form, unlike the scanner, reader and host client
    ''' fields, which start as Nothing.
    ''' </summary>
    Private _barcodeEngine As BarcodeEngine = New BarcodeEngine
    Private _scanner As scanner
    ''' <summary>
    ''' Whether the barcode scanner is connected; it starts from a stored value, any nonzero value
    ''' meaning connected.
    ''' </summary>
    Private _scannerConnected As Boolean = (EmbeddedResourceReader.ReadInt32(21888) <> 0)
    Private _usbHostMode As USBHostMode
    Private _coreClient As CoreClientControl
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string operations on it need no null
    ''' check.
    ''' </summary>
    Private _hostAddress As String = String.Empty

#Region "Table Adapters"

    ''' <summary>
    ''' A master/detail pair of adapters for run-verification data, matching the row type held in
    ''' _currentMasterRow.
    ''' </summary>
    Private _masterTableAdapter As dsCWSSnapshotTableAdapters.RunVerifyMasterTableAdapter
    Private _detailTableAdapter As dsCWSSnapshotTableAdapters.RunVerifyDetailTableAdapter

#End Region

#Region "DB Views"
    Private _rfidP1L1Row As dsCWSSnapshot.RFIDP1L1Row
    Private _currentMasterRow As dsCWSSnapshot.RunVerifyMasterRow
#End Region

#Region "Tag Collectors"

    ''' <summary>
    ''' _currentTag holds one tag and _multiTags holds a list of tags. Both start as Nothing, so
    ''' code that reads them must check for that first.
    ''' </summary>
    Private _runMode As RunModes
    Private _currentTag As IAWCTag
    Private _multiTags As List(Of IAWCTag)

#End Region

#Region "Status Controls"
    ''' <summary>
    ''' The stored integer is cast straight to the enum, so an AndonError value can start out with
    ''' no named member.
    ''' </summary>
    Private _andonError As AndonError = CType(EmbeddedResourceReader.ReadInt32(21892), AndonError)
    Private _pendingReset As Boolean
    ''' <summary>
    ''' Like _scannerConnected, this flag is true for any nonzero stored value.
    ''' </summary>
    Private _autoResetEnabled As Boolean = (EmbeddedResourceReader.ReadInt32(21896) <> 0)
#End Region

    Private _tagManager As RFIDTagManager
    Private _lastListItem As ListViewItem = Nothing

#End Region

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to whichever control is currently
    ''' assigned to each of these fields.
    ''' </summary>
    Friend WithEvents btnReadTagsStartStop As System.Windows.Forms.Button
    Friend WithEvents btnReject As System.Windows.Forms.Button
    Friend WithEvents btnComplete As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents lblScanning As System.Windows.Forms.Label
    Friend WithEvents lblTagData As System.Windows.Forms.Label
    Friend WithEvents lblRun As System.Windows.Forms.Label
    Friend WithEvents lblCompleted As System.Windows.Forms.Label
    Friend WithEvents lblMessages As System.Windows.Forms.Label
    Friend WithEvents lblPallet As System.Windows.Forms.Label
    Friend WithEvents lblIncorrectDoor As System.Windows.Forms.Label
    Friend WithEvents lblTagPreviouslyRead As System.Windows.Forms.Label
    Friend WithEvents lblMultipleTags As System.Windows.Forms.Label
    Friend WithEvents lblTagError As System.Windows.Forms.Label
    Friend WithEvents lblBlankTag As System.Windows.Forms.Label
    Friend WithEvents tmrInactive As System.Windows.Forms.Timer
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslRG900Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrInventoryColorUpdate As System.Windows.Forms.Timer
    Friend WithEvents tmrUpdateScanningIcon As System.Windows.Forms.Timer
    Friend WithEvents mnuSignInOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnutxtEmployee As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents mnuSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSignOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DsCWSSnapshot1 As RFIDVerification.dsCWSSnapshot
    Friend WithEvents lblXref As System.Windows.Forms.Label
    Friend WithEvents tsslBCScanner As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrResetAndon As System.Windows.Forms.Timer
    Friend WithEvents mnuOpenRuns As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslHostControl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnHold As System.Windows.Forms.Button
    Friend WithEvents lvMultiTags As System.Windows.Forms.ListView
    Friend WithEvents chAWC96 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' In Visual Basic, field initializers run before this body, so the stored flags and the
    ''' barcode engine already exist when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private ReadOnly Property IsReaderConnected As Boolean
        Get
            ' Before a reader control is assigned, the result comes from a stored integer, where
            ' nonzero means connected, rather than from a device.
            If _readerControl Is Nothing Then
                Return EmbeddedResourceReader.ReadInt32(18804) <> 0
            End If
            ' Once a reader exists, its own state decides the result, and the stored fallback is
            ' ignored.
            Return InstanceHolder039.IsConnected(_readerControl)
        End Get
    End Property

End Class
