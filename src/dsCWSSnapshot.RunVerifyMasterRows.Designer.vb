Option Strict Off
Option Explicit On

Partial Public Class dsCWSSnapshot
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RunVerifyMasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of RunVerifyMasterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRunVerifyMasterRow(ByVal R1RN11 As String, ByVal Status As String, ByVal OpenedBy As Integer, ByVal OpenDateTime As Date, ByVal ClosedBy As Integer, ByVal CloseDateTime As Date, ByVal R1WH As String, ByVal R1BTPN As String, ByVal QtyNeeded As Integer, ByVal GoodScans As Integer, ByVal BadScans As Integer, ByVal TimeStamp As Date, ByVal ReaderID As String) As RunVerifyMasterRow
            Dim rowRunVerifyMasterRow As RunVerifyMasterRow = CType(Me.NewRow,RunVerifyMasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, R1RN11, Status, OpenedBy, OpenDateTime, ClosedBy, CloseDateTime, R1WH, R1BTPN, QtyNeeded, GoodScans, BadScans, TimeStamp, ReaderID}
            rowRunVerifyMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRunVerifyMasterRow)
            Return rowRunVerifyMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdent(ByVal Ident As Integer) As RunVerifyMasterRow
            Return CType(Me.Rows.Find(New Object() {Ident}),RunVerifyMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RunVerifyMasterDataTable = CType(MyBase.Clone,RunVerifyMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RunVerifyMasterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdent = MyBase.Columns("Ident")
            Me.columnR1RN11 = MyBase.Columns("R1RN11")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnOpenedBy = MyBase.Columns("OpenedBy")
            Me.columnOpenDateTime = MyBase.Columns("OpenDateTime")
            Me.columnClosedBy = MyBase.Columns("ClosedBy")
            Me.columnCloseDateTime = MyBase.Columns("CloseDateTime")
            Me.columnR1WH = MyBase.Columns("R1WH")
            Me.columnR1BTPN = MyBase.Columns("R1BTPN")
            Me.columnQtyNeeded = MyBase.Columns("QtyNeeded")
            Me.columnGoodScans = MyBase.Columns("GoodScans")
            Me.columnBadScans = MyBase.Columns("BadScans")
            Me.columnTimeStamp = MyBase.Columns("TimeStamp")
            Me.columnReaderID = MyBase.Columns("ReaderID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdent = New Global.System.Data.DataColumn("Ident", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnIdent)
            Me.columnR1RN11 = New Global.System.Data.DataColumn("R1RN11", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnR1RN11)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnOpenedBy = New Global.System.Data.DataColumn("OpenedBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnOpenedBy)
            Me.columnOpenDateTime = New Global.System.Data.DataColumn("OpenDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnOpenDateTime)
            Me.columnClosedBy = New Global.System.Data.DataColumn("ClosedBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnClosedBy)
            Me.columnCloseDateTime = New Global.System.Data.DataColumn("CloseDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnCloseDateTime)
            Me.columnR1WH = New Global.System.Data.DataColumn("R1WH", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnR1WH)
            Me.columnR1BTPN = New Global.System.Data.DataColumn("R1BTPN", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnR1BTPN)
            Me.columnQtyNeeded = New Global.System.Data.DataColumn("QtyNeeded", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnQtyNeeded)
            Me.columnGoodScans = New Global.System.Data.DataColumn("GoodScans", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnGoodScans)
            Me.columnBadScans = New Global.System.Data.DataColumn("BadScans", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnBadScans)
            Me.columnTimeStamp = New Global.System.Data.DataColumn("TimeStamp", GetType(Date), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnTimeStamp)
            Me.columnReaderID = New Global.System.Data.DataColumn("ReaderID", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnReaderID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdent}, true))
            Me.columnIdent.AutoIncrement = true
            Me.columnIdent.AutoIncrementSeed = -1
            Me.columnIdent.AutoIncrementStep = -1
            Me.columnIdent.AllowDBNull = false
            Me.columnIdent.ReadOnly = true
            Me.columnIdent.Unique = true
            Me.columnR1RN11.AllowDBNull = false
            Me.columnR1RN11.MaxLength = 11
            Me.columnStatus.MaxLength = 255
            Me.columnR1WH.MaxLength = 255
            Me.columnR1BTPN.MaxLength = 255
            Me.columnReaderID.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewRunVerifyMasterRow() As RunVerifyMasterRow
            Return CType(Me.NewRow,RunVerifyMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RunVerifyMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RunVerifyMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RunVerifyMasterRowChangedEvent) Is Nothing) Then
                RaiseEvent RunVerifyMasterRowChanged(Me, New RunVerifyMasterRowChangeEvent(CType(e.Row,RunVerifyMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RunVerifyMasterRowChangingEvent) Is Nothing) Then
                RaiseEvent RunVerifyMasterRowChanging(Me, New RunVerifyMasterRowChangeEvent(CType(e.Row,RunVerifyMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RunVerifyMasterRowDeletedEvent) Is Nothing) Then
                RaiseEvent RunVerifyMasterRowDeleted(Me, New RunVerifyMasterRowChangeEvent(CType(e.Row,RunVerifyMasterRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
