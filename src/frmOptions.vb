Imports System.Data.SqlClient
Imports Microsoft.Win32               'Registry Services for System
Imports Westwind.Utilities            'nuget Wet Data Access Manager "Westwind.Utilities"
Imports NorthernApex.CabineTRACK.AWC
Imports AutoLookup = NorthernApex.CabineTRACK.AWC.AutoLookupFunctions
Imports NorthernApex.Windows.Forms
Imports rfidConstants = RFIDVerification.RFIDVerificationServiceConstants
Imports rfidCfgVals = RFIDVerification.RFIDVerificationServiceConfigValues

Partial Public Class frmOptions

    Inherits System.Windows.Forms.Form

    Dim _activeTabPage As TabPage = Nothing
    ''' <summary>
    ''' Field initializers run before the constructor body, so New always replaces this value with
    ''' ViewOnly. The registry Debug read here only sets the flag until that point.
    ''' </summary>
    Dim _controlsLocked As Boolean = GetSetting(AppConfig.ApplicationName, cFrmMain.sRegDebugSN, "Debug", 0) = 1

    Dim _formValidator As FormValidator
    Dim _storedCabineTRACKConnectionString As String = ""
    Dim _storedSnapshotConnectionString As String = ""
    'Shared Variables
    Protected mReaderCtrl As M5eControl
    ''' <summary>
    ''' SortedList keeps entries in ascending key order, and adding a key that is already present
    ''' throws ArgumentException, so each process code number can appear only once.
    ''' </summary>
    Protected mProcCodes As SortedList(Of Integer, ProcessCodes)
    '2016-10-25 (Application Front End Migration to VB.net and MSSQL)
    '.  Localized User ID and Password for ConfigManager Form.
    Dim _testedCabineTRACKConnectionString As String = ""
    Dim _testedSnapshotConnectionString As String = ""

    ''' <summary>
    ''' InitializeComponent must come first. Until it runs, designer fields such as btnGeneral are
    ''' Nothing, and the SetMenuButtonsState call below reads btnGeneral.HelpContextID.
    ''' </summary>
    Public Sub New(ByVal ReaderCtrl As M5eControl, ByVal ViewOnly As Boolean)

        ' This call is required by the designer.
        InitializeComponent()


        'Add any initialization after the InitializeComponent() call.
        mReaderCtrl = ReaderCtrl

        ' Locking comes from the caller's ViewOnly argument, whatever the registry Debug flag read
        ' at the field declaration held.
        _controlsLocked = ViewOnly  'TextBoxes Set to Read Only - ViewOnly (mReaderCtrl Not Identified, Show Help and Not Versions, etc)

        'Sets Menu Button State (HelpContextID used as a Flag on Button InitPunch Value.
        SetMenuButtonsState(btnGeneral.HelpContextID, (GetSetting(AppConfig.ApplicationName, cFrmMain.sRegDebugSN, "Debug", 0) = 1))


    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False this runs from the finalizer, where other managed objects may
        ' already be finalized. The component container is therefore touched only on an explicit
        ' Dispose.
        If disposing Then
            ' The container may be Nothing, so it is checked before being disposed.
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        ' Called on both paths so the base form still releases its own resources, including its
        ' window handle.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A side-menu button shows when the registry Debug flag is on or its HelpContextID is not
    ''' above State, so buttons flagged higher than the General button are for debugging only.
    ''' </summary>
    Private Sub SetMenuButtonsState(ByVal State As Integer, ByVal DebugMode As Boolean)
        For Each menuButton As Button In tlpMenu.Controls.OfType(Of Button)()
            menuButton.Visible = DebugMode OrElse menuButton.HelpContextID <= State
        Next
    End Sub


End Class    'Class frmOptions
