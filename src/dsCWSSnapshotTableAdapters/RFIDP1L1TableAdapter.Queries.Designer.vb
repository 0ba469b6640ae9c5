Option Strict Off
Option Explicit On

Imports App.Singletons

Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RFIDP1L1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = SingletonHolder1352.Resolve()
            InstanceHolder94.Invoke(Me._connection, SingletonHolder096.Invoke(SashSlot.Resolve()))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(EmbeddedResourceReader.ReadInt32(3344) - 1) {}
            Me._commandCollection(EmbeddedResourceReader.ReadInt32(3348)) = SingletonHolder0382.Resolve()
            DefaultInstanceHolder013.Invoke(Me._commandCollection(EmbeddedResourceReader.ReadInt32(3352)), Me.Connection)
            SingletonHolder1382.Invoke(Me._commandCollection(EmbeddedResourceReader.ReadInt32(3356)), CompressedStringTable.ReadString(11719))
            SingletonHolder098.Invoke(Me._commandCollection(EmbeddedResourceReader.ReadInt32(3360)), CType(EmbeddedResourceReader.ReadInt32(3364), Global.System.Data.CommandType))
            SingletonHolder136.Invoke(FlintSlot.Invoke(Me._commandCollection(EmbeddedResourceReader.ReadInt32(3368))), InstanceHolder0512.Resolve(CompressedStringTable.ReadString(7301), CType(EmbeddedResourceReader.ReadInt32(3372), Global.System.Data.SqlDbType), EmbeddedResourceReader.ReadInt32(3376), CType(EmbeddedResourceReader.ReadInt32(3380), Global.System.Data.ParameterDirection), CByte(EmbeddedResourceReader.ReadInt32(3384)), CByte(EmbeddedResourceReader.ReadInt32(3388)), CompressedStringTable.ReadString(1771), CType(EmbeddedResourceReader.ReadInt32(3392), Global.System.Data.DataRowVersion), EmbeddedResourceReader.ReadInt32(3396) <> 0, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function FillByR1RN11(ByVal dataTable As dsCWSSnapshot.RFIDP1L1DataTable, ByVal R1RN11 As String) As Integer
            InstanceHolder7.Invoke(InstanceHolder1072.Resolve(Me), InstanceHolderTwo.Resolve(Me)(EmbeddedResourceReader.ReadInt32(3400)))
            If (R1RN11 Is Nothing) Then
                Throw SingletonHolder0092.Resolve(CompressedStringTable.ReadString(1771))
            Else
                InstanceHolder0702.Invoke(ParameterAccessor.Invoke(FlintSlot.Invoke(InstanceHolder1422.Invoke(InstanceHolder1072.Resolve(Me))), EmbeddedResourceReader.ReadInt32(3404)), R1RN11)
            End If
            If ClearBeforeFillFlag.Resolve(Me) Then
                InstanceHolder0872.Invoke(dataTable)
            End If
            Return DefaultInstanceHolder134.Invoke(InstanceHolder1072.Resolve(Me), dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetDataByR1RN11(ByVal R1RN11 As String) As dsCWSSnapshot.RFIDP1L1DataTable
            InstanceHolder7.Invoke(InstanceHolder1072.Resolve(Me), InstanceHolderTwo.Resolve(Me)(EmbeddedResourceReader.ReadInt32(3408)))
            If (R1RN11 Is Nothing) Then
                Throw SingletonHolder0092.Resolve(CompressedStringTable.ReadString(1771))
            Else
                InstanceHolder0702.Invoke(ParameterAccessor.Invoke(FlintSlot.Invoke(InstanceHolder1422.Invoke(InstanceHolder1072.Resolve(Me))), EmbeddedResourceReader.ReadInt32(3412)), R1RN11)
            End If
            Dim dataTable As dsCWSSnapshot.RFIDP1L1DataTable = SingletonHolder0492.Resolve()
            DefaultInstanceHolder134.Invoke(InstanceHolder1072.Resolve(Me), dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsCWSSnapshot.RFIDP1L1DataTable) As Integer
            Return SingletonHolder099.Invoke(InstanceHolder1072.Resolve(Me), dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsCWSSnapshot) As Integer
            Return SingletonHolder101.Invoke(InstanceHolder1072.Resolve(Me), dataSet, CompressedStringTable.ReadString(1536))
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Dim adapter As Global.System.Data.SqlClient.SqlDataAdapter = InstanceHolder1072.Resolve(Me)
            Dim rows() As Global.System.Data.DataRow = New Global.System.Data.DataRow(EmbeddedResourceReader.ReadInt32(3416) - 1) {}
            rows(EmbeddedResourceReader.ReadInt32(3420)) = dataRow
            Return RowsUpdater.Invoke(adapter, rows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return RowsUpdater.Invoke(InstanceHolder1072.Resolve(Me), dataRows)
        End Function
    End Class
    
End Namespace
