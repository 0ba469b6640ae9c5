Namespace dsCWSSnapshotTableAdapters
Partial Public Class RunVerifyMasterTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Public Overloads Overridable Function Delete(ByVal Original_Ident As Integer, ByVal Original_R1RN11 As String, ByVal Original_Status As String, ByVal Original_OpenedBy As Global.System.Nullable(Of Integer), ByVal Original_OpenDateTime As Global.System.Nullable(Of Date), ByVal Original_ClosedBy As Global.System.Nullable(Of Integer), ByVal Original_CloseDateTime As Global.System.Nullable(Of Date), ByVal Original_R1WH As String, ByVal Original_R1BTPN As String, ByVal Original_QtyNeeded As Global.System.Nullable(Of Integer), ByVal Original_GoodScans As Global.System.Nullable(Of Integer), ByVal Original_BadScans As Global.System.Nullable(Of Integer), ByVal Original_TimeStamp As Global.System.Nullable(Of Date), ByVal Original_ReaderID As String) As Integer
        Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Ident,Integer)
        If (Original_R1RN11 Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_R1RN11")
        Else
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_R1RN11,String)
        End If
        If (Original_Status Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_Status,String)
        End If
        If (Original_OpenedBy.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_OpenedBy.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
        End If
        If (Original_OpenDateTime.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_OpenDateTime.Value,Date)
        Else
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
        End If
        If (Original_ClosedBy.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_ClosedBy.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        If (Original_CloseDateTime.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_CloseDateTime.Value,Date)
        Else
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
        End If
        If (Original_R1WH Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_R1WH,String)
        End If
        If (Original_R1BTPN Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_R1BTPN,String)
        End If
        If (Original_QtyNeeded.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_QtyNeeded.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
        End If
        If (Original_GoodScans.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_GoodScans.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
        End If
        If (Original_BadScans.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_BadScans.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
        End If
        If (Original_TimeStamp.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_TimeStamp.Value,Date)
        Else
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
        End If
        If (Original_ReaderID Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(25).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_ReaderID,String)
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
End Class
End Namespace
