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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal R1RN11 As String, ByVal Status As String, ByVal OpenedBy As Global.System.Nullable(Of Integer), ByVal OpenDateTime As Global.System.Nullable(Of Date), ByVal ClosedBy As Global.System.Nullable(Of Integer), ByVal CloseDateTime As Global.System.Nullable(Of Date), ByVal R1WH As String, ByVal R1BTPN As String, ByVal QtyNeeded As Global.System.Nullable(Of Integer), ByVal GoodScans As Global.System.Nullable(Of Integer), ByVal BadScans As Global.System.Nullable(Of Integer), ByVal TimeStamp As Global.System.Nullable(Of Date), ByVal ReaderID As String, ByVal Original_Ident As Integer, ByVal Original_R1RN11 As String, ByVal Original_Status As String, ByVal Original_OpenedBy As Global.System.Nullable(Of Integer), ByVal Original_OpenDateTime As Global.System.Nullable(Of Date), ByVal Original_ClosedBy As Global.System.Nullable(Of Integer), ByVal Original_CloseDateTime As Global.System.Nullable(Of Date), ByVal Original_R1WH As String, ByVal Original_R1BTPN As String, ByVal Original_QtyNeeded As Global.System.Nullable(Of Integer), ByVal Original_GoodScans As Global.System.Nullable(Of Integer), ByVal Original_BadScans As Global.System.Nullable(Of Integer), ByVal Original_TimeStamp As Global.System.Nullable(Of Date), ByVal Original_ReaderID As String, ByVal Ident As Integer) As Integer
            If (R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("R1RN11")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(R1RN11,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Status,String)
            End If
            If (OpenedBy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(OpenedBy.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (OpenDateTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(OpenDateTime.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ClosedBy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(ClosedBy.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (CloseDateTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(CloseDateTime.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (R1WH Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(R1WH,String)
            End If
            If (R1BTPN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(R1BTPN,String)
            End If
            If (QtyNeeded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(QtyNeeded.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (GoodScans.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(GoodScans.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (BadScans.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(BadScans.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (TimeStamp.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(TimeStamp.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ReaderID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ReaderID,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_Ident,Integer)
            If (Original_R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_R1RN11")
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_R1RN11,String)
            End If
            If (Original_Status Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_Status,String)
            End If
            If (Original_OpenedBy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_OpenedBy.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_OpenDateTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_OpenDateTime.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_ClosedBy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_ClosedBy.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_CloseDateTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_CloseDateTime.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Original_R1WH Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_R1WH,String)
            End If
            If (Original_R1BTPN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_R1BTPN,String)
            End If
            If (Original_QtyNeeded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_QtyNeeded.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Original_GoodScans.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_GoodScans.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Original_BadScans.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_BadScans.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeStamp.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_TimeStamp.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Original_ReaderID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_ReaderID,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Ident,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsCWSSnapshot.RunVerifyMasterDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsCWSSnapshot) As Integer
            Return Me.Adapter.Update(dataSet, "RunVerifyMaster")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
