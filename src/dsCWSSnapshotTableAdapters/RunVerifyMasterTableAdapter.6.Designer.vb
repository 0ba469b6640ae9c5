Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RunVerifyMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal R1RN11 As String, ByVal Status As String, ByVal OpenedBy As Global.System.Nullable(Of Integer), ByVal OpenDateTime As Global.System.Nullable(Of Date), ByVal ClosedBy As Global.System.Nullable(Of Integer), ByVal CloseDateTime As Global.System.Nullable(Of Date), ByVal R1WH As String, ByVal R1BTPN As String, ByVal QtyNeeded As Global.System.Nullable(Of Integer), ByVal GoodScans As Global.System.Nullable(Of Integer), ByVal BadScans As Global.System.Nullable(Of Integer), ByVal TimeStamp As Global.System.Nullable(Of Date), ByVal ReaderID As String, ByVal Original_Ident As Integer, ByVal Original_R1RN11 As String, ByVal Original_Status As String, ByVal Original_OpenedBy As Global.System.Nullable(Of Integer), ByVal Original_OpenDateTime As Global.System.Nullable(Of Date), ByVal Original_ClosedBy As Global.System.Nullable(Of Integer), ByVal Original_CloseDateTime As Global.System.Nullable(Of Date), ByVal Original_R1WH As String, ByVal Original_R1BTPN As String, ByVal Original_QtyNeeded As Global.System.Nullable(Of Integer), ByVal Original_GoodScans As Global.System.Nullable(Of Integer), ByVal Original_BadScans As Global.System.Nullable(Of Integer), ByVal Original_TimeStamp As Global.System.Nullable(Of Date), ByVal Original_ReaderID As String) As Integer
            Return Me.Update(R1RN11, Status, OpenedBy, OpenDateTime, ClosedBy, CloseDateTime, R1WH, R1BTPN, QtyNeeded, GoodScans, BadScans, TimeStamp, ReaderID, Original_Ident, Original_R1RN11, Original_Status, Original_OpenedBy, Original_OpenDateTime, Original_ClosedBy, Original_CloseDateTime, Original_R1WH, Original_R1BTPN, Original_QtyNeeded, Original_GoodScans, Original_BadScans, Original_TimeStamp, Original_ReaderID, Original_Ident)
        End Function
    End Class
    
End Namespace
