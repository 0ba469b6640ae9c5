Partial Public Class dsCWSSnapshot
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RFIDP3L1DataTable
        Inherits Global.System.Data.TypedTableBase(Of RFIDP3L1Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RFIDP3L1RowDeleting As RFIDP3L1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RFIDP3L1RowDeleted As RFIDP3L1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRFIDP3L1Row(ByVal row As RFIDP3L1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRFIDP3L1Row(ByVal WH As String, ByVal RunNumber As String, ByVal CreateDate As Decimal, ByVal CreateTime As Decimal, ByVal QtyOnRun As Decimal, ByVal GoodScans As Decimal, ByVal BadScans As Decimal, ByVal CreateUser As Decimal) As RFIDP3L1Row
            Dim rowRFIDP3L1Row As RFIDP3L1Row = CType(Me.NewRow,RFIDP3L1Row)
            Dim columnValuesArray() As Object = New Object() {WH, RunNumber, CreateDate, CreateTime, QtyOnRun, GoodScans, BadScans, CreateUser}
            rowRFIDP3L1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowRFIDP3L1Row)
            Return rowRFIDP3L1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByWHRunNumber(ByVal WH As String, ByVal RunNumber As String) As RFIDP3L1Row
            Return CType(Me.Rows.Find(New Object() {WH, RunNumber}),RFIDP3L1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RFIDP3L1DataTable = CType(MyBase.Clone,RFIDP3L1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RFIDP3L1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnWH = MyBase.Columns("WH")
            Me.columnRunNumber = MyBase.Columns("RunNumber")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnCreateTime = MyBase.Columns("CreateTime")
            Me.columnQtyOnRun = MyBase.Columns("QtyOnRun")
            Me.columnGoodScans = MyBase.Columns("GoodScans")
            Me.columnBadScans = MyBase.Columns("BadScans")
            Me.columnCreateUser = MyBase.Columns("CreateUser")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnWH = New Global.System.Data.DataColumn("WH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWH)
            Me.columnRunNumber = New Global.System.Data.DataColumn("RunNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRunNumber)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnCreateTime = New Global.System.Data.DataColumn("CreateTime", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateTime)
            Me.columnQtyOnRun = New Global.System.Data.DataColumn("QtyOnRun", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyOnRun)
            Me.columnGoodScans = New Global.System.Data.DataColumn("GoodScans", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGoodScans)
            Me.columnBadScans = New Global.System.Data.DataColumn("BadScans", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBadScans)
            Me.columnCreateUser = New Global.System.Data.DataColumn("CreateUser", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateUser)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("RFIDP3L1Constraint1", New Global.System.Data.DataColumn() {Me.columnWH, Me.columnRunNumber}, true))
            Me.columnWH.AllowDBNull = false
            Me.columnWH.MaxLength = 4
            Me.columnRunNumber.AllowDBNull = false
            Me.columnRunNumber.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewRFIDP3L1Row() As RFIDP3L1Row
            Return CType(Me.NewRow,RFIDP3L1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RFIDP3L1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RFIDP3L1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RFIDP3L1RowChangedEvent) Is Nothing) Then
                RaiseEvent RFIDP3L1RowChanged(Me, New RFIDP3L1RowChangeEvent(CType(e.Row,RFIDP3L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RFIDP3L1RowChangingEvent) Is Nothing) Then
                RaiseEvent RFIDP3L1RowChanging(Me, New RFIDP3L1RowChangeEvent(CType(e.Row,RFIDP3L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RFIDP3L1RowDeletedEvent) Is Nothing) Then
                RaiseEvent RFIDP3L1RowDeleted(Me, New RFIDP3L1RowChangeEvent(CType(e.Row,RFIDP3L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RFIDP3L1RowDeletingEvent) Is Nothing) Then
                RaiseEvent RFIDP3L1RowDeleting(Me, New RFIDP3L1RowChangeEvent(CType(e.Row,RFIDP3L1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRFIDP3L1Row(ByVal row As RFIDP3L1Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
