Option Strict Off
Option Explicit On

Namespace AppGenTableAdapters
    
    Partial Public Class W_TmpStampaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateQuery(ByVal IDUtente As Integer, ByVal CodErogante As Global.System.Nullable(Of Integer), ByVal CodDipendente As Global.System.Nullable(Of Integer), ByVal Pagina As Global.System.Nullable(Of Integer), ByVal Modello As Global.System.Nullable(Of Integer), ByVal Quadro As Global.System.Nullable(Of Integer)) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(4)
            command.Parameters(0).Value = CType(IDUtente,Integer)
            If (CodErogante.HasValue = true) Then
                command.Parameters(1).Value = CType(CodErogante.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CodDipendente.HasValue = true) Then
                command.Parameters(2).Value = CType(CodDipendente.Value,Integer)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Pagina.HasValue = true) Then
                command.Parameters(3).Value = CType(Pagina.Value,Integer)
            Else
                command.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Modello.HasValue = true) Then
                command.Parameters(4).Value = CType(Modello.Value,Integer)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Quadro.HasValue = true) Then
                command.Parameters(5).Value = CType(Quadro.Value,Integer)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
End Namespace
