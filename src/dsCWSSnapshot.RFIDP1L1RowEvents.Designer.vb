Option Strict Off
Option Explicit On

Partial Public Class dsCWSSnapshot
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RFIDP1L1DataTable
        Inherits Global.System.Data.TypedTableBase(Of RFIDP1L1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnR1WH = New Global.System.Data.DataColumn("R1WH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1WH)
            Me.columnR1RN11 = New Global.System.Data.DataColumn("R1RN11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1RN11)
            Me.columnR1ONLL = New Global.System.Data.DataColumn("R1ONLL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1ONLL)
            Me.columnR1ONHL = New Global.System.Data.DataColumn("R1ONHL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1ONHL)
            Me.columnR1CUST = New Global.System.Data.DataColumn("R1CUST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1CUST)
            Me.columnR1COMP = New Global.System.Data.DataColumn("R1COMP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1COMP)
            Me.columnR1MODL = New Global.System.Data.DataColumn("R1MODL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1MODL)
            Me.columnR1BTPN = New Global.System.Data.DataColumn("R1BTPN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1BTPN)
            Me.columnR1QTY = New Global.System.Data.DataColumn("R1QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1QTY)
            Me.columnR1PNWD = New Global.System.Data.DataColumn("R1PNWD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1PNWD)
            Me.columnR1PNLN = New Global.System.Data.DataColumn("R1PNLN", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1PNLN)
            Me.columnR1PNWA = New Global.System.Data.DataColumn("R1PNWA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1PNWA)
            Me.columnR1PNLA = New Global.System.Data.DataColumn("R1PNLA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1PNLA)
            Me.columnR1DRWD = New Global.System.Data.DataColumn("R1DRWD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1DRWD)
            Me.columnR1DRLN = New Global.System.Data.DataColumn("R1DRLN", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1DRLN)
            Me.columnR1JOB = New Global.System.Data.DataColumn("R1JOB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1JOB)
            Me.columnR1CRDT = New Global.System.Data.DataColumn("R1CRDT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1CRDT)
            Me.columnR1CRTM = New Global.System.Data.DataColumn("R1CRTM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1CRTM)
            Me.columnLoadTimestamp = New Global.System.Data.DataColumn("LoadTimestamp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoadTimestamp)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnR1WH, Me.columnR1RN11, Me.columnR1BTPN}, true))
            Me.columnR1WH.AllowDBNull = false
            Me.columnR1WH.MaxLength = 4
            Me.columnR1RN11.AllowDBNull = false
            Me.columnR1RN11.MaxLength = 20
            Me.columnR1CUST.MaxLength = 50
            Me.columnR1COMP.MaxLength = 50
            Me.columnR1MODL.MaxLength = 50
            Me.columnR1BTPN.AllowDBNull = false
            Me.columnR1BTPN.MaxLength = 20
            Me.columnR1PNWA.MaxLength = 50
            Me.columnR1PNLA.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewRFIDP1L1Row() As RFIDP1L1Row
            Return CType(Me.NewRow,RFIDP1L1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RFIDP1L1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RFIDP1L1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RFIDP1L1RowChangedEvent) Is Nothing) Then
                RaiseEvent RFIDP1L1RowChanged(Me, New RFIDP1L1RowChangeEvent(CType(e.Row,RFIDP1L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RFIDP1L1RowChangingEvent) Is Nothing) Then
                RaiseEvent RFIDP1L1RowChanging(Me, New RFIDP1L1RowChangeEvent(CType(e.Row,RFIDP1L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RFIDP1L1RowDeletedEvent) Is Nothing) Then
                RaiseEvent RFIDP1L1RowDeleted(Me, New RFIDP1L1RowChangeEvent(CType(e.Row,RFIDP1L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RFIDP1L1RowDeletingEvent) Is Nothing) Then
                RaiseEvent RFIDP1L1RowDeleting(Me, New RFIDP1L1RowChangeEvent(CType(e.Row,RFIDP1L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRFIDP1L1Row(ByVal row As RFIDP1L1Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
