Option Strict Off
Option Explicit On

Imports App.Singletons

Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RunVerifyMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = SingletonHolder096.GetConnectionString(SashSlot.GetSettings())
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commands = New Global.System.Data.SqlClient.SqlCommand(EmbeddedResourceReader.ReadInt32(6764) - 1) {}
            Me._commands(EmbeddedResourceReader.ReadInt32(6768)) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commands(EmbeddedResourceReader.ReadInt32(6772)).Connection = Me.Connection
            Me._commands(EmbeddedResourceReader.ReadInt32(6776)).CommandText = CompressedStringTable.ReadString(20046)
            Me._commands(EmbeddedResourceReader.ReadInt32(6780)).CommandType = CType(EmbeddedResourceReader.ReadInt32(6784),Global.System.Data.CommandType)
            Me._commands(EmbeddedResourceReader.ReadInt32(6788)).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter(CompressedStringTable.ReadString(20033), CType(EmbeddedResourceReader.ReadInt32(6792),Global.System.Data.SqlDbType), EmbeddedResourceReader.ReadInt32(6796), CType(EmbeddedResourceReader.ReadInt32(6800),Global.System.Data.ParameterDirection), CType(EmbeddedResourceReader.ReadInt32(6804),Byte), CType(EmbeddedResourceReader.ReadInt32(6808),Byte), CompressedStringTable.ReadString(11901), CType(EmbeddedResourceReader.ReadInt32(6812),Global.System.Data.DataRowVersion), (EmbeddedResourceReader.ReadInt32(6816) <> 0), Nothing, "", "", ""))
            Me._commands(EmbeddedResourceReader.ReadInt32(6820)) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commands(EmbeddedResourceReader.ReadInt32(6824)).Connection = Me.Connection
            Me._commands(EmbeddedResourceReader.ReadInt32(6828)).CommandText = CompressedStringTable.ReadString(20180)
            Me._commands(EmbeddedResourceReader.ReadInt32(6832)).CommandType = CType(EmbeddedResourceReader.ReadInt32(6836),Global.System.Data.CommandType)
            Me._commands(EmbeddedResourceReader.ReadInt32(6840)) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commands(EmbeddedResourceReader.ReadInt32(6844)).Connection = Me.Connection
            Me._commands(EmbeddedResourceReader.ReadInt32(6848)).CommandText = CompressedStringTable.ReadString(20554)
            Me._commands(EmbeddedResourceReader.ReadInt32(6852)).CommandType = CType(EmbeddedResourceReader.ReadInt32(6856),Global.System.Data.CommandType)
            Dim dbSqlParameter As Global.System.Data.SqlClient.SqlParameter = Me._commands(EmbeddedResourceReader.ReadInt32(6860)).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter(CompressedStringTable.ReadString(16447), CType(EmbeddedResourceReader.ReadInt32(6864),Global.System.Data.SqlDbType), EmbeddedResourceReader.ReadInt32(6868), CType(EmbeddedResourceReader.ReadInt32(6872),Global.System.Data.ParameterDirection), CType(EmbeddedResourceReader.ReadInt32(6876),Byte), CType(EmbeddedResourceReader.ReadInt32(6880),Byte), CompressedStringTable.ReadString(11942), CType(EmbeddedResourceReader.ReadInt32(6884),Global.System.Data.DataRowVersion), (EmbeddedResourceReader.ReadInt32(6888) <> 0), Nothing, "", "", ""))
            Me._commands(EmbeddedResourceReader.ReadInt32(6892)) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commands(EmbeddedResourceReader.ReadInt32(6896)).Connection = Me.Connection
            Me._commands(EmbeddedResourceReader.ReadInt32(6900)).CommandText = CompressedStringTable.ReadString(20684)
            Me._commands(EmbeddedResourceReader.ReadInt32(6904)).CommandType = CType(EmbeddedResourceReader.ReadInt32(6908),Global.System.Data.CommandType)
            Dim dbSqlParameter1 As Global.System.Data.SqlClient.SqlParameter = Me._commands(EmbeddedResourceReader.ReadInt32(6912)).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter(CompressedStringTable.ReadString(7301), CType(EmbeddedResourceReader.ReadInt32(6916),Global.System.Data.SqlDbType), EmbeddedResourceReader.ReadInt32(6920), CType(EmbeddedResourceReader.ReadInt32(6924),Global.System.Data.ParameterDirection), CType(EmbeddedResourceReader.ReadInt32(6928),Byte), CType(EmbeddedResourceReader.ReadInt32(6932),Byte), CompressedStringTable.ReadString(1771), CType(EmbeddedResourceReader.ReadInt32(6936),Global.System.Data.DataRowVersion), (EmbeddedResourceReader.ReadInt32(6940) <> 0), Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function FillByIdent(ByVal dataTable As dsCWSSnapshot.RunVerifyMasterDataTable, ByVal Ident As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(EmbeddedResourceReader.ReadInt32(6944))
            Me.Adapter.SelectCommand.Parameters(EmbeddedResourceReader.ReadInt32(6948)).Value = CType(Ident,Object)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear()
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetDataByIdent(ByVal Ident As Integer) As dsCWSSnapshot.RunVerifyMasterDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(EmbeddedResourceReader.ReadInt32(6952))
            Me.Adapter.SelectCommand.Parameters(EmbeddedResourceReader.ReadInt32(6956)).Value = CType(Ident,Object)
            Dim dataTable As dsCWSSnapshot.RunVerifyMasterDataTable = New dsCWSSnapshot.RunVerifyMasterDataTable()
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByAll(ByVal dataTable As dsCWSSnapshot.RunVerifyMasterDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(EmbeddedResourceReader.ReadInt32(6960))
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear()
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByAll() As dsCWSSnapshot.RunVerifyMasterDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(EmbeddedResourceReader.ReadInt32(6964))
            Dim dataTable As dsCWSSnapshot.RunVerifyMasterDataTable = New dsCWSSnapshot.RunVerifyMasterDataTable()
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByOpenDate(ByVal dataTable As dsCWSSnapshot.RunVerifyMasterDataTable, ByVal OpenDateTime As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(EmbeddedResourceReader.ReadInt32(6968))
            If (OpenDateTime.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(EmbeddedResourceReader.ReadInt32(6972)).Value = CType(OpenDateTime.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(EmbeddedResourceReader.ReadInt32(6976)).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear()
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByOpenDate(ByVal OpenDateTime As Global.System.Nullable(Of Date)) As dsCWSSnapshot.RunVerifyMasterDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(EmbeddedResourceReader.ReadInt32(6980))
            If (OpenDateTime.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(EmbeddedResourceReader.ReadInt32(6984)).Value = CType(OpenDateTime.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(EmbeddedResourceReader.ReadInt32(6988)).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As dsCWSSnapshot.RunVerifyMasterDataTable = New dsCWSSnapshot.RunVerifyMasterDataTable()
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByR1RN11(ByVal dataTable As dsCWSSnapshot.RunVerifyMasterDataTable, ByVal R1RN11 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(EmbeddedResourceReader.ReadInt32(6992))
            If (R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException(CompressedStringTable.ReadString(1771))
            Else
                Me.Adapter.SelectCommand.Parameters(EmbeddedResourceReader.ReadInt32(6996)).Value = CType(R1RN11,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear()
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
End Namespace
