Option Strict Off
Option Explicit On

Namespace dsCWSSnapshotTableAdapters
    
    Partial Public Class RFIDP1L1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal R1WH As String, ByVal R1RN11 As String, ByVal R1ONLL As Global.System.Nullable(Of Decimal), ByVal R1ONHL As Global.System.Nullable(Of Decimal), ByVal R1CUST As String, ByVal R1COMP As String, ByVal R1MODL As String, ByVal R1BTPN As String, ByVal R1QTY As Global.System.Nullable(Of Decimal), ByVal R1PNWD As Global.System.Nullable(Of Decimal), ByVal R1PNLN As Global.System.Nullable(Of Decimal), ByVal R1PNWA As String, ByVal R1PNLA As String, ByVal R1DRWD As Global.System.Nullable(Of Decimal), ByVal R1DRLN As Global.System.Nullable(Of Decimal), ByVal R1JOB As Global.System.Nullable(Of Decimal), ByVal R1CRDT As Global.System.Nullable(Of Decimal), ByVal R1CRTM As Global.System.Nullable(Of Decimal), ByVal LoadTimestamp As Global.System.Nullable(Of Date)) As Integer
            If (R1WH Is Nothing) Then
                Throw New Global.System.ArgumentNullException("R1WH")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(R1WH,String)
            End If
            If (R1RN11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("R1RN11")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(R1RN11,String)
            End If
            If (R1ONLL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(R1ONLL.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (R1ONHL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(R1ONHL.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (R1CUST Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(R1CUST,String)
            End If
            If (R1COMP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(R1COMP,String)
            End If
            If (R1MODL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(R1MODL,String)
            End If
            If (R1BTPN Is Nothing) Then
                Throw New Global.System.ArgumentNullException("R1BTPN")
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(R1BTPN,String)
            End If
            If (R1QTY.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(R1QTY.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (R1PNWD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(R1PNWD.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (R1PNLN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(R1PNLN.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (R1PNWA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(R1PNWA,String)
            End If
            If (R1PNLA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(R1PNLA,String)
            End If
            If (R1DRWD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(R1DRWD.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (R1DRLN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(R1DRLN.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (R1JOB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(R1JOB.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (R1CRDT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(R1CRDT.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (R1CRTM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(R1CRTM.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (LoadTimestamp.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(LoadTimestamp.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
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
