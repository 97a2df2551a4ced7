' The W_TmpStampa adapter (APWGEN) of clsStampeTemporanee: the temporary print rows of a user, read for
' their schema, written one row at a time and deleted by user or by user and model. Written from the calls;
' InsertQuery takes the values in the order of the AppGen W_TmpStampa columns, IDRiga (identity) left out.
Imports System.Data.SqlClient

Namespace AppGenTableAdapters

    Public Class W_TmpStampaTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As SqlConnection

        ''' <summary>
        ''' The connection is created from AppGenConnectionS on first read. A caller may replace it
        ''' through the setter beforehand, and each command uses whatever Connection holds when the
        ''' command is built.
        ''' </summary>
        Friend Property Connection() As SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New SqlConnection(My.MySettings.Default.AppGenConnectionS)
                End If
                Return Me._connection
            End Get
            Set(value As SqlConnection)
                Me._connection = value
            End Set
        End Property

        Public Overridable Function GetData() As AppGen.W_TmpStampaDataTable
            Dim dataTable As New AppGen.W_TmpStampaDataTable()
            ' SqlDataAdapter.Fill opens a closed connection and closes it again itself, so GetData
            ' does not go through Esegui.
            Using adapter As New SqlDataAdapter(New SqlCommand("SELECT * FROM W_TmpStampa", Me.Connection))
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function

        Public Overridable Function InsertQuery(ByVal ParamArray valori() As Object) As Integer
            Dim colonne As New List(Of String)
            ' The columns are taken in the table's schema order, without IDRiga. For columns
            ' IDRiga, A, B this builds INSERT INTO [W_TmpStampa] ([A], [B]) VALUES (@A, @B), and
            ' valori(0) binds to @A.
            For Each c As DataColumn In New AppGen.W_TmpStampaDataTable().Columns
                If c.ColumnName <> "IDRiga" Then colonne.Add(c.ColumnName)
            Next
            Dim cmd As New SqlCommand("INSERT INTO [W_TmpStampa] ([" & String.Join("], [", colonne) & "]) VALUES (@" & String.Join(", @", colonne) & ")", Me.Connection)
            For i As Integer = 0 To colonne.Count - 1
                ' A value of Nothing is sent as DBNull.Value. If valori has fewer items than there
                ' are columns, an IndexOutOfRangeException is thrown, and any extra items are
                ' ignored.
                cmd.Parameters.AddWithValue("@" & colonne(i), If(valori(i), DBNull.Value))
            Next
            Return Esegui(cmd)
        End Function

        Public Overridable Function DeleteQuery(ByVal IDUtente As Integer) As Integer
            ' This deletes all of the user's rows for every model; DeleteQuery1 limits the delete
            ' to one model.
            Dim cmd As New SqlCommand("DELETE FROM [W_TmpStampa] WHERE [IDUtente] = @IDUtente", Me.Connection)
            cmd.Parameters.Add("@IDUtente", SqlDbType.Int).Value = IDUtente
            Return Esegui(cmd)
        End Function

        Public Overridable Function DeleteQuery1(ByVal IDUtente As Integer, ByVal Modello As Integer) As Integer
            Dim cmd As New SqlCommand("DELETE FROM [W_TmpStampa] WHERE [IDUtente] = @IDUtente AND [Modello] = @Modello", Me.Connection)
            cmd.Parameters.Add("@IDUtente", SqlDbType.Int).Value = IDUtente
            cmd.Parameters.Add("@Modello", SqlDbType.Int).Value = Modello
            Return Esegui(cmd)
        End Function

        Private Function Esegui(ByVal cmd As SqlCommand) As Integer
            ' The state is saved before opening, so Esegui closes only a connection it opened
            ' itself. A connection the caller already had open stays open.
            Dim previousConnectionState As ConnectionState = Me.Connection.State
            If ((Me.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then Me.Connection.Open()
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                ' The Finally block closes the connection even when ExecuteNonQuery throws.
                ' Otherwise the method returns the number of rows affected.
                If (previousConnectionState = ConnectionState.Closed) Then Me.Connection.Close()
            End Try
        End Function
    End Class

End Namespace
