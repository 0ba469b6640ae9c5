Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RunVerifyMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal R1RN11 As String, ByVal Status As String, ByVal OpenedBy As Global.System.Nullable(Of Integer), ByVal OpenDateTime As Global.System.Nullable(Of Date), ByVal ClosedBy As Global.System.Nullable(Of Integer), ByVal CloseDateTime As Global.System.Nullable(Of Date), ByVal R1WH As String, ByVal R1BTPN As String, ByVal QtyNeeded As Global.System.Nullable(Of Integer), ByVal GoodScans As Global.System.Nullable(Of Integer), ByVal BadScans As Global.System.Nullable(Of Integer), ByVal TimeStamp As Global.System.Nullable(Of Date), ByVal ReaderID As String) As Integer
            If (R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("R1RN11")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(R1RN11,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Status,String)
            End If
            If (OpenedBy.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(OpenedBy.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (OpenDateTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(OpenDateTime.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ClosedBy.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ClosedBy.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (CloseDateTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(CloseDateTime.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (R1WH Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(R1WH,String)
            End If
            If (R1BTPN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(R1BTPN,String)
            End If
            If (QtyNeeded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(QtyNeeded.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (GoodScans.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(GoodScans.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (BadScans.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(BadScans.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (TimeStamp.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(TimeStamp.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ReaderID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ReaderID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
