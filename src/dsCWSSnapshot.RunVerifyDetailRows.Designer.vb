Option Strict Off
Option Explicit On

Partial Public Class dsCWSSnapshot
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RunVerifyDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of RunVerifyDetailRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RunVerifyDetailRowDeleted As RunVerifyDetailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRunVerifyDetailRow(ByVal row As RunVerifyDetailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRunVerifyDetailRow( _
                    ByVal MstrIdent As Integer,  _
                    ByVal R1RN11 As String,  _
                    ByVal ProcCode As Byte,  _
                    ByVal ItemNumber As String,  _
                    ByVal ProcCheckCode As Byte,  _
                    ByVal MfrCode As Byte,  _
                    ByVal PlantCode As Byte,  _
                    ByVal StationID As Byte,  _
                    ByVal ShiftDate As Date,  _
                    ByVal Shift As Byte,  _
                    ByVal SerialNumber As Integer,  _
                    ByVal UniqueID As Long,  _
                    ByVal UserID As Integer,  _
                    ByVal TimeStamp As Date,  _
                    ByVal TagID As String) As RunVerifyDetailRow
            Dim rowRunVerifyDetailRow As RunVerifyDetailRow = CType(Me.NewRow,RunVerifyDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, MstrIdent, R1RN11, ProcCode, ItemNumber, ProcCheckCode, MfrCode, PlantCode, StationID, ShiftDate, Shift, SerialNumber, UniqueID, UserID, TimeStamp, TagID}
            rowRunVerifyDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRunVerifyDetailRow)
            Return rowRunVerifyDetailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdent(ByVal Ident As Integer) As RunVerifyDetailRow
            Return CType(Me.Rows.Find(New Object() {Ident}),RunVerifyDetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RunVerifyDetailDataTable = CType(MyBase.Clone,RunVerifyDetailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RunVerifyDetailDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdent = MyBase.Columns("Ident")
            Me.columnMstrIdent = MyBase.Columns("MstrIdent")
            Me.columnR1RN11 = MyBase.Columns("R1RN11")
            Me.columnProcCode = MyBase.Columns("ProcCode")
            Me.columnItemNumber = MyBase.Columns("ItemNumber")
            Me.columnProcCheckCode = MyBase.Columns("ProcCheckCode")
            Me.columnMfrCode = MyBase.Columns("MfrCode")
            Me.columnPlantCode = MyBase.Columns("PlantCode")
            Me.columnStationID = MyBase.Columns("StationID")
            Me.columnShiftDate = MyBase.Columns("ShiftDate")
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnUniqueID = MyBase.Columns("UniqueID")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnTimeStamp = MyBase.Columns("TimeStamp")
            Me.columnTagID = MyBase.Columns("TagID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdent = New Global.System.Data.DataColumn("Ident", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdent)
            Me.columnMstrIdent = New Global.System.Data.DataColumn("MstrIdent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMstrIdent)
            Me.columnR1RN11 = New Global.System.Data.DataColumn("R1RN11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1RN11)
            Me.columnProcCode = New Global.System.Data.DataColumn("ProcCode", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcCode)
            Me.columnItemNumber = New Global.System.Data.DataColumn("ItemNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNumber)
            Me.columnProcCheckCode = New Global.System.Data.DataColumn("ProcCheckCode", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcCheckCode)
            Me.columnMfrCode = New Global.System.Data.DataColumn("MfrCode", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMfrCode)
            Me.columnPlantCode = New Global.System.Data.DataColumn("PlantCode", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantCode)
            Me.columnStationID = New Global.System.Data.DataColumn("StationID", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStationID)
            Me.columnShiftDate = New Global.System.Data.DataColumn("ShiftDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftDate)
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnUniqueID = New Global.System.Data.DataColumn("UniqueID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUniqueID)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnTimeStamp = New Global.System.Data.DataColumn("TimeStamp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeStamp)
            Me.columnTagID = New Global.System.Data.DataColumn("TagID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTagID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("RunVerifyDetailPK", New Global.System.Data.DataColumn() {Me.columnIdent}, true))
            Me.columnIdent.AutoIncrement = true
            Me.columnIdent.AutoIncrementSeed = -1
            Me.columnIdent.AutoIncrementStep = -1
            Me.columnIdent.AllowDBNull = false
            Me.columnIdent.ReadOnly = true
            Me.columnIdent.Unique = true
            Me.columnMstrIdent.AllowDBNull = false
            Me.columnR1RN11.AllowDBNull = false
            Me.columnR1RN11.MaxLength = 15
            Me.columnItemNumber.MaxLength = 30
        End Sub
        
    End Class
    
End Class
