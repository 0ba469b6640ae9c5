Partial Public Class dsCWSSnapshot
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RFIDP1L1DataTable
        Inherits Global.System.Data.TypedTableBase(Of RFIDP1L1Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RFIDP1L1RowDeleted As RFIDP1L1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRFIDP1L1Row(ByVal row As RFIDP1L1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRFIDP1L1Row( _
                    ByVal R1WH As String,  _
                    ByVal R1RN11 As String,  _
                    ByVal R1ONLL As Decimal,  _
                    ByVal R1ONHL As Decimal,  _
                    ByVal R1CUST As String,  _
                    ByVal R1COMP As String,  _
                    ByVal R1MODL As String,  _
                    ByVal R1BTPN As String,  _
                    ByVal R1QTY As Decimal,  _
                    ByVal R1PNWD As Decimal,  _
                    ByVal R1PNLN As Decimal,  _
                    ByVal R1PNWA As String,  _
                    ByVal R1PNLA As String,  _
                    ByVal R1DRWD As Decimal,  _
                    ByVal R1DRLN As Decimal,  _
                    ByVal R1JOB As Decimal,  _
                    ByVal R1CRDT As Decimal,  _
                    ByVal R1CRTM As Decimal,  _
                    ByVal LoadTimestamp As Date) As RFIDP1L1Row
            Dim rowRFIDP1L1Row As RFIDP1L1Row = CType(Me.NewRow,RFIDP1L1Row)
            Dim columnValuesArray() As Object = New Object() {R1WH, R1RN11, R1ONLL, R1ONHL, R1CUST, R1COMP, R1MODL, R1BTPN, R1QTY, R1PNWD, R1PNLN, R1PNWA, R1PNLA, R1DRWD, R1DRLN, R1JOB, R1CRDT, R1CRTM, LoadTimestamp}
            rowRFIDP1L1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowRFIDP1L1Row)
            Return rowRFIDP1L1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByR1WHR1RN11R1BTPN(ByVal R1WH As String, ByVal R1RN11 As String, ByVal R1BTPN As String) As RFIDP1L1Row
            Return CType(Me.Rows.Find(New Object() {R1WH, R1RN11, R1BTPN}),RFIDP1L1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RFIDP1L1DataTable = CType(MyBase.Clone,RFIDP1L1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RFIDP1L1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnR1WH = MyBase.Columns("R1WH")
            Me.columnR1RN11 = MyBase.Columns("R1RN11")
            Me.columnR1ONLL = MyBase.Columns("R1ONLL")
            Me.columnR1ONHL = MyBase.Columns("R1ONHL")
            Me.columnR1CUST = MyBase.Columns("R1CUST")
            Me.columnR1COMP = MyBase.Columns("R1COMP")
            Me.columnR1MODL = MyBase.Columns("R1MODL")
            Me.columnR1BTPN = MyBase.Columns("R1BTPN")
            Me.columnR1QTY = MyBase.Columns("R1QTY")
            Me.columnR1PNWD = MyBase.Columns("R1PNWD")
            Me.columnR1PNLN = MyBase.Columns("R1PNLN")
            Me.columnR1PNWA = MyBase.Columns("R1PNWA")
            Me.columnR1PNLA = MyBase.Columns("R1PNLA")
            Me.columnR1DRWD = MyBase.Columns("R1DRWD")
            Me.columnR1DRLN = MyBase.Columns("R1DRLN")
            Me.columnR1JOB = MyBase.Columns("R1JOB")
            Me.columnR1CRDT = MyBase.Columns("R1CRDT")
            Me.columnR1CRTM = MyBase.Columns("R1CRTM")
            Me.columnLoadTimestamp = MyBase.Columns("LoadTimestamp")
        End Sub
        
    End Class
    
End Class
