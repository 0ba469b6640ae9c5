Option Strict Off
Option Explicit On

Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RunVerifyDetailTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal MstrIdent As Integer,  _
                    ByVal R1RN11 As String,  _
                    ByVal ProcCode As Global.System.Nullable(Of Byte),  _
                    ByVal ItemNumber As String,  _
                    ByVal ProcCheckCode As Global.System.Nullable(Of Byte),  _
                    ByVal MfrCode As Global.System.Nullable(Of Byte),  _
                    ByVal PlantCode As Global.System.Nullable(Of Byte),  _
                    ByVal StationID As Global.System.Nullable(Of Byte),  _
                    ByVal ShiftDate As Global.System.Nullable(Of Date),  _
                    ByVal Shift As Global.System.Nullable(Of Byte),  _
                    ByVal SerialNumber As Global.System.Nullable(Of Integer),  _
                    ByVal UniqueID As Global.System.Nullable(Of Long),  _
                    ByVal UserID As Global.System.Nullable(Of Integer),  _
                    ByVal TimeStamp As Global.System.Nullable(Of Date),  _
                    ByVal TagID As String,  _
                    ByVal Original_Ident As Integer,  _
                    ByVal Original_MstrIdent As Integer,  _
                    ByVal Original_R1RN11 As String,  _
                    ByVal Original_ProcCode As Global.System.Nullable(Of Byte),  _
                    ByVal Original_ItemNumber As String,  _
                    ByVal Original_ProcCheckCode As Global.System.Nullable(Of Byte),  _
                    ByVal Original_MfrCode As Global.System.Nullable(Of Byte),  _
                    ByVal Original_PlantCode As Global.System.Nullable(Of Byte),  _
                    ByVal Original_StationID As Global.System.Nullable(Of Byte),  _
                    ByVal Original_ShiftDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_Shift As Global.System.Nullable(Of Byte),  _
                    ByVal Original_SerialNumber As Global.System.Nullable(Of Integer),  _
                    ByVal Original_UniqueID As Global.System.Nullable(Of Long),  _
                    ByVal Original_UserID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_TimeStamp As Global.System.Nullable(Of Date),  _
                    ByVal Original_TagID As String,  _
                    ByVal Ident As Integer) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(MstrIdent,Integer)
            If (R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("R1RN11")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(R1RN11,String)
            End If
            If (ProcCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ProcCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ItemNumber Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ItemNumber,String)
            End If
            If (ProcCheckCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(ProcCheckCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (MfrCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(MfrCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (PlantCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(PlantCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (StationID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(StationID.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ShiftDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ShiftDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Shift.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Shift.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (SerialNumber.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(SerialNumber.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (UniqueID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(UniqueID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (UserID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(UserID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (TimeStamp.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(TimeStamp.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (TagID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(TagID,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_Ident,Integer)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_MstrIdent,Integer)
            If (Original_R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_R1RN11")
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_R1RN11,String)
            End If
            If (Original_ProcCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_ProcCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_ItemNumber Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_ItemNumber,String)
            End If
            If (Original_ProcCheckCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_ProcCheckCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_MfrCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_MfrCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_PlantCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_PlantCode.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_StationID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_StationID.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_ShiftDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_ShiftDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_Shift.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_Shift.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_SerialNumber.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_SerialNumber.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_UniqueID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_UniqueID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_UserID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_UserID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeStamp.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_TimeStamp.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Original_TagID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_TagID,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Ident,Integer)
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
    End Class
    
End Namespace
