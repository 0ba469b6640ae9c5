Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RunVerifyDetailTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal MstrIdent As Integer, ByVal R1RN11 As String, ByVal ProcCode As Global.System.Nullable(Of Byte), ByVal ItemNumber As String, ByVal ProcCheckCode As Global.System.Nullable(Of Byte), ByVal MfrCode As Global.System.Nullable(Of Byte), ByVal PlantCode As Global.System.Nullable(Of Byte), ByVal StationID As Global.System.Nullable(Of Byte), ByVal ShiftDate As Global.System.Nullable(Of Date), ByVal Shift As Global.System.Nullable(Of Byte), ByVal SerialNumber As Global.System.Nullable(Of Integer), ByVal UniqueID As Global.System.Nullable(Of Long), ByVal UserID As Global.System.Nullable(Of Integer), ByVal TimeStamp As Global.System.Nullable(Of Date), ByVal TagID As String, ByVal Original_Ident As Integer, ByVal Original_MstrIdent As Integer, ByVal Original_R1RN11 As String, ByVal Original_ProcCode As Global.System.Nullable(Of Byte), ByVal Original_ItemNumber As String, ByVal Original_ProcCheckCode As Global.System.Nullable(Of Byte), ByVal Original_MfrCode As Global.System.Nullable(Of Byte), ByVal Original_PlantCode As Global.System.Nullable(Of Byte), ByVal Original_StationID As Global.System.Nullable(Of Byte), ByVal Original_ShiftDate As Global.System.Nullable(Of Date), ByVal Original_Shift As Global.System.Nullable(Of Byte), ByVal Original_SerialNumber As Global.System.Nullable(Of Integer), ByVal Original_UniqueID As Global.System.Nullable(Of Long), ByVal Original_UserID As Global.System.Nullable(Of Integer), ByVal Original_TimeStamp As Global.System.Nullable(Of Date), ByVal Original_TagID As String) As Integer
            Return Me.Update(MstrIdent, R1RN11, ProcCode, ItemNumber, ProcCheckCode, MfrCode, PlantCode, StationID, ShiftDate, Shift, SerialNumber, UniqueID, UserID, TimeStamp, TagID, Original_Ident, Original_MstrIdent, Original_R1RN11, Original_ProcCode, Original_ItemNumber, Original_ProcCheckCode, Original_MfrCode, Original_PlantCode, Original_StationID, Original_ShiftDate, Original_Shift, Original_SerialNumber, Original_UniqueID, Original_UserID, Original_TimeStamp, Original_TagID, Original_Ident)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQueryUniqueID(ByVal UniqueID As Global.System.Nullable(Of Long)) As Global.System.Nullable(Of Integer)
            Dim returnValue As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(Global.App.Singletons.EmbeddedResourceReader.ReadInt32(11536))
            If (UniqueID.HasValue = true) Then
                command.Parameters(Global.App.Singletons.EmbeddedResourceReader.ReadInt32(11540)).Value = CType(UniqueID.Value,Long)
            Else
                command.Parameters(Global.App.Singletons.EmbeddedResourceReader.ReadInt32(11544)).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnObject As Object
            Try 
                returnObject = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnObject Is Nothing)  _
                        OrElse (returnObject.GetType Is GetType(Global.System.DBNull))) Then
                returnValue = New Global.System.Nullable(Of Integer)()
            Else
                returnValue = New Global.System.Nullable(Of Integer)(CType(returnObject,Integer))
            End If
            Return returnValue
        End Function
    End Class
    
End Namespace
