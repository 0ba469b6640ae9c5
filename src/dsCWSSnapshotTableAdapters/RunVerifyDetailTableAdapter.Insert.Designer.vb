Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RunVerifyDetailTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal MstrIdent As Integer, ByVal R1RN11 As String, ByVal ProcCode As Global.System.Nullable(Of Byte), ByVal ItemNumber As String, ByVal ProcCheckCode As Global.System.Nullable(Of Byte), ByVal MfrCode As Global.System.Nullable(Of Byte), ByVal PlantCode As Global.System.Nullable(Of Byte), ByVal StationID As Global.System.Nullable(Of Byte), ByVal ShiftDate As Global.System.Nullable(Of Date), ByVal Shift As Global.System.Nullable(Of Byte), ByVal SerialNumber As Global.System.Nullable(Of Integer), ByVal UniqueID As Global.System.Nullable(Of Long), ByVal UserID As Global.System.Nullable(Of Integer), ByVal TimeStamp As Global.System.Nullable(Of Date), ByVal TagID As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(MstrIdent,Integer)
            If (R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("R1RN11")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(R1RN11,String)
            End If
            If (ProcCode.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ProcCode.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ItemNumber Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ItemNumber,String)
            End If
            If (ProcCheckCode.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ProcCheckCode.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (MfrCode.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(MfrCode.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (PlantCode.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(PlantCode.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (StationID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(StationID.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ShiftDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ShiftDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Shift.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Shift.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (SerialNumber.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(SerialNumber.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (UniqueID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(UniqueID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (UserID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(UserID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (TimeStamp.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(TimeStamp.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (TagID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(TagID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = CType(Me.Adapter.InsertCommand.ExecuteNonQuery,Integer)
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
