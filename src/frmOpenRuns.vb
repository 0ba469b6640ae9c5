Imports NorthernApex.Logger

''' <summary>
''' Lists the verification runs that are still open (every RunVerifyMaster row whose Status is not
''' VERIFIED), read through the master table adapter when the dialog loads.
''' </summary>
Public Class frmOpenRuns
    Inherits Form

    ''' <summary>
    ''' The seven columns are Run, Item, Warehouse, Quantity, Verified, Status and Opened, and the
    ''' values in each Rows.Add call must follow that order.
    ''' </summary>
    Friend WithEvents dgvRuns As DataGridView
    Friend WithEvents lblInfo As Label
    Friend WithEvents btnClose As Button

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The open runs, oldest first; filled by LoadOpenRuns.</summary>
    Friend ReadOnly Property OpenRuns As New List(Of dsCWSSnapshot.RunVerifyMasterRow)

    ''' <summary>
    ''' Reads every run through the adapter and keeps those not yet verified. Returns False, with
    ''' the reason in the dialog, when the database cannot be read.
    ''' </summary>
    Friend Function LoadOpenRuns(ByVal adapter As dsCWSSnapshotTableAdapters.RunVerifyMasterTableAdapter) As Boolean
        ' Cleared before the read, so calling again replaces the earlier list instead of adding to
        ' it.
        OpenRuns.Clear()
        Try
            Dim runs As New dsCWSSnapshot.RunVerifyMasterDataTable
            adapter.FillByAll(runs)
            ' A null Status counts as open, and the comparison trims and ignores case, so "
            ' verified " is left out. Runs with no open date sort first as Date.MinValue.
            OpenRuns.AddRange(runs.Where(Function(r) r.IsStatusNull() OrElse Not String.Equals(r.Status.Trim(), "VERIFIED", StringComparison.OrdinalIgnoreCase)).
                              OrderBy(Function(r) If(r.IsOpenDateTimeNull(), Date.MinValue, r.OpenDateTime)))
            ' Cleared only after FillByAll succeeds, so a failed read leaves the previous rows in
            ' the grid.
            dgvRuns.Rows.Clear()
            For Each run In OpenRuns
                ' Null fields appear as empty cells; the "g" format gives the current culture's
                ' short date and short time.
                dgvRuns.Rows.Add(run.R1RN11,
                                 If(run.IsR1BTPNNull(), "", run.R1BTPN),
                                 If(run.IsR1WHNull(), "", run.R1WH),
                                 If(run.IsQtyNeededNull(), "", run.QtyNeeded.ToString()),
                                 If(run.IsGoodScansNull(), "", run.GoodScans.ToString()),
                                 If(run.IsStatusNull(), "", run.Status),
                                 If(run.IsOpenDateTimeNull(), "", run.OpenDateTime.ToString("g")))
            Next
            lblInfo.Text = String.Format("{0} open run(s)", OpenRuns.Count)
            Return True
        Catch ex As Exception
            ' The error is shown in the label as well as logged, because the caller gets only
            ' False.
            lblInfo.Text = "The open runs could not be read: " & ex.Message
            Log(LogLevel.Error, "{0}: reading the open runs failed: {1}", Me.Name, ex.Message)
            Return False
        End Try
    End Function

    Private Sub frmOpenRuns_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using adapter As New dsCWSSnapshotTableAdapters.RunVerifyMasterTableAdapter
            ' The stored connection string is replaced only when a snapshot server is configured;
            ' otherwise the adapter keeps its own.
            If Not DataAdapterFunctions.IsBlank(App.Configuration.SnapShtServer) Then
                adapter.Connection.ConnectionString = Globals.GetPrimaryConnectionString()
            End If
            ' The result is ignored here, since LoadOpenRuns already reports a failure through the
            ' label.
            LoadOpenRuns(adapter)
        End Using
    End Sub

    Private Sub InitializeComponent()
        Me.dgvRuns = New DataGridView()
        Me.lblInfo = New Label()
        Me.btnClose = New Button()
        CType(Me.dgvRuns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvRuns
        '
        Me.dgvRuns.AllowUserToAddRows = False
        Me.dgvRuns.AllowUserToDeleteRows = False
        Me.dgvRuns.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.dgvRuns.ColumnCount = 7
        Me.dgvRuns.Columns(0).HeaderText = "Run"
        Me.dgvRuns.Columns(1).HeaderText = "Item"
        Me.dgvRuns.Columns(2).HeaderText = "Warehouse"
        Me.dgvRuns.Columns(3).HeaderText = "Quantity"
        Me.dgvRuns.Columns(4).HeaderText = "Verified"
        Me.dgvRuns.Columns(5).HeaderText = "Status"
        Me.dgvRuns.Columns(6).HeaderText = "Opened"
        Me.dgvRuns.Location = New Point(12, 12)
        Me.dgvRuns.Name = "dgvRuns"
        Me.dgvRuns.ReadOnly = True
        Me.dgvRuns.RowHeadersVisible = False
        Me.dgvRuns.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgvRuns.Size = New Size(660, 300)
        Me.dgvRuns.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.lblInfo.Location = New Point(12, 322)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New Size(570, 25)
        Me.lblInfo.TextAlign = ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.btnClose.DialogResult = DialogResult.Cancel
        Me.btnClose.Location = New Point(597, 322)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New Size(75, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'frmOpenRuns
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New Size(684, 359)
        Me.Controls.Add(Me.dgvRuns)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btnClose)
        Me.MinimizeBox = False
        Me.Name = "frmOpenRuns"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Open Runs"
        CType(Me.dgvRuns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
