' Completes the W_TmpStampa TableAdapter of AppGen2: the plumbing (adapter, connection, command collection) and the
' GetData that clsStampeTemporanee calls, which no designer piece holds.
Option Strict Off
Option Explicit On

Namespace AppGen2TableAdapters

    Partial Public Class W_TmpStampaTableAdapter

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Friend ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.SqlClient.SqlConnection()
                End If
                Return Me._connection
            End Get
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.TableMappings.Add("Table", "W_TmpStampa")
        End Sub

        Public Overridable Overloads Function GetData() As AppGen2.W_TmpStampaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As AppGen2.W_TmpStampaDataTable = New AppGen2.W_TmpStampaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ' The full update that the short Update overload (UpdateAndDeleteQueries file) hands on to, which no piece holds: the new values
        ' of every column but the identity IDRiga, in table order, then the original values, of which the key
        ' (IDUtente, IDRiga) picks the row.
        Public Overridable Overloads Function Update(ByVal ParamArray values() As Object) As Integer
            Dim colonne As New List(Of String)
            For Each c As Global.System.Data.DataColumn In GetData().Columns
                If c.ColumnName <> "IDRiga" Then colonne.Add(c.ColumnName)
            Next
            Dim command As New Global.System.Data.SqlClient.SqlCommand("", Me.Connection)
            For i As Integer = 0 To colonne.Count - 1
                command.Parameters.AddWithValue("@p" & i, If(values(i), Global.System.DBNull.Value))
            Next
            command.CommandText = "UPDATE W_TmpStampa SET " & String.Join(", ", colonne.Select(Function(c, i) "[" & c & "] = @p" & i)) &
                " WHERE IDUtente = @o0 AND IDRiga = @o1"
            command.Parameters.AddWithValue("@o0", values(colonne.Count))
            command.Parameters.AddWithValue("@o1", values(colonne.Count + 1))
            Me.Connection.Open()
            Try
                Return command.ExecuteNonQuery()
            Finally
                Me.Connection.Close()
            End Try
        End Function
    End Class

End Namespace
