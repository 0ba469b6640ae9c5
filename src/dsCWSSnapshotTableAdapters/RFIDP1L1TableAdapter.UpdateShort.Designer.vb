Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RFIDP1L1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal R1ONLL As Global.System.Nullable(Of Decimal), ByVal R1ONHL As Global.System.Nullable(Of Decimal), ByVal R1CUST As String, ByVal R1COMP As String, ByVal R1MODL As String, ByVal R1QTY As Global.System.Nullable(Of Decimal), ByVal R1PNWD As Global.System.Nullable(Of Decimal), ByVal R1PNLN As Global.System.Nullable(Of Decimal), ByVal R1PNWA As String, ByVal R1PNLA As String, ByVal R1DRWD As Global.System.Nullable(Of Decimal), ByVal R1DRLN As Global.System.Nullable(Of Decimal), ByVal R1JOB As Global.System.Nullable(Of Decimal), ByVal R1CRDT As Global.System.Nullable(Of Decimal), ByVal R1CRTM As Global.System.Nullable(Of Decimal), ByVal LoadTimestamp As Global.System.Nullable(Of Date), ByVal Original_R1WH As String, ByVal Original_R1RN11 As String, ByVal Original_R1ONLL As Global.System.Nullable(Of Decimal), ByVal Original_R1ONHL As Global.System.Nullable(Of Decimal), ByVal Original_R1CUST As String, ByVal Original_R1COMP As String, ByVal Original_R1MODL As String, ByVal Original_R1BTPN As String, ByVal Original_R1QTY As Global.System.Nullable(Of Decimal), ByVal Original_R1PNWD As Global.System.Nullable(Of Decimal), ByVal Original_R1PNLN As Global.System.Nullable(Of Decimal), ByVal Original_R1PNWA As String, ByVal Original_R1PNLA As String, ByVal Original_R1DRWD As Global.System.Nullable(Of Decimal), ByVal Original_R1DRLN As Global.System.Nullable(Of Decimal), ByVal Original_R1JOB As Global.System.Nullable(Of Decimal), ByVal Original_R1CRDT As Global.System.Nullable(Of Decimal), ByVal Original_R1CRTM As Global.System.Nullable(Of Decimal), ByVal Original_LoadTimestamp As Global.System.Nullable(Of Date)) As Integer
            Return Me.Update(Original_R1WH, Original_R1RN11, R1ONLL, R1ONHL, R1CUST, R1COMP, R1MODL, Original_R1BTPN, R1QTY, R1PNWD, R1PNLN, R1PNWA, R1PNLA, R1DRWD, R1DRLN, R1JOB, R1CRDT, R1CRTM, LoadTimestamp, Original_R1WH, Original_R1RN11, Original_R1ONLL, Original_R1ONHL, Original_R1CUST, Original_R1COMP, Original_R1MODL, Original_R1BTPN, Original_R1QTY, Original_R1PNWD, Original_R1PNLN, Original_R1PNWA, Original_R1PNLA, Original_R1DRWD, Original_R1DRLN, Original_R1JOB, Original_R1CRDT, Original_R1CRTM, Original_LoadTimestamp)
        End Function
        
    End Class
    
End Namespace
