' The parts of DataSet1's table adapters that were not in the project, written as plain code:
' - InitAdapter of G_AnaErogTableAdapter and Z_AnaDPTableAdapter, and the full Update of
'   G_AnaErogTableAdapter that its short Update (G_AnaErogTableAdapter.Update.Designer.vb) calls;
' - the read-only adapters Z_CampiDP, Z_TabFiliali, CO_Regioni, Z_TestiDP_Ela and Z_VarDP.
Imports System.Data.SqlClient

Namespace DataSet1TableAdapters

    ''' <summary>
    ''' Builds the Insert, Delete and Update commands of an adapter from the signatures of its own
    ''' Insert and Delete methods, so the parameters stand in the order those methods (and the full
    ''' Update) set them: Insert takes every column; Delete takes the original key columns, then for
    ''' each other compared column @IsNull_X and @Original_X (optimistic concurrency); Update takes
    ''' every column, then the same as Delete.
    ''' </summary>
    Friend Module ComandiAdapter

        Friend Sub CreaComandi(ByVal adapter As SqlDataAdapter, ByVal cn As SqlConnection, ByVal tabella As String, ByVal tipoAdapter As Type)
            Dim colonne = tipoAdapter.GetMethod("Insert").GetParameters()
            Dim originali = tipoAdapter.GetMethod("Delete").GetParameters()
            Dim lista As New List(Of String)
            Dim valori As New List(Of String)
            Dim imposta As New List(Of String)
            Dim dove As New List(Of String)

            adapter.TableMappings.Add("Table", tabella)
            adapter.InsertCommand = New SqlCommand("", cn)
            adapter.UpdateCommand = New SqlCommand("", cn)
            adapter.DeleteCommand = New SqlCommand("", cn)
            For Each p In colonne
                lista.Add("[" & p.Name & "]")
                valori.Add("@" & p.Name)
                imposta.Add("[" & p.Name & "] = @" & p.Name)
                adapter.InsertCommand.Parameters.Add(Parametro("@" & p.Name, p.ParameterType, p.Name, DataRowVersion.Current))
                adapter.UpdateCommand.Parameters.Add(Parametro("@" & p.Name, p.ParameterType, p.Name, DataRowVersion.Current))
            Next
            For Each p In originali
                Dim col As String = p.Name.Substring("Original_".Length)
                Dim chiave As Boolean = p.ParameterType.IsValueType AndAlso Nullable.GetUnderlyingType(p.ParameterType) Is Nothing
                For Each cmd In {adapter.DeleteCommand, adapter.UpdateCommand}
                    If Not chiave Then
                        Dim isNull = Parametro("@IsNull_" & col, GetType(Integer), col, DataRowVersion.Original)
                        isNull.SourceColumnNullMapping = True
                        cmd.Parameters.Add(isNull)
                    End If
                    cmd.Parameters.Add(Parametro("@Original_" & col, p.ParameterType, col, DataRowVersion.Original))
                Next
                If chiave Then
                    dove.Add("([" & col & "] = @Original_" & col & ")")
                Else
                    dove.Add("((@IsNull_" & col & " = 1 AND [" & col & "] IS NULL) OR ([" & col & "] = @Original_" & col & "))")
                End If
            Next
            adapter.InsertCommand.CommandText = "INSERT INTO [" & tabella & "] (" & String.Join(", ", lista) & ") VALUES (" & String.Join(", ", valori) & ")"
            adapter.UpdateCommand.CommandText = "UPDATE [" & tabella & "] SET " & String.Join(", ", imposta) & " WHERE (" & String.Join(" AND ", dove) & ")"
            adapter.DeleteCommand.CommandText = "DELETE FROM [" & tabella & "] WHERE (" & String.Join(" AND ", dove) & ")"
        End Sub

        Private Function Parametro(ByVal nome As String, ByVal tipo As Type, ByVal colonna As String, ByVal versione As DataRowVersion) As SqlParameter
            Dim t As Type = If(Nullable.GetUnderlyingType(tipo), tipo)
            Dim dbTipo As SqlDbType
            Select Case True
                Case t Is GetType(Short) : dbTipo = SqlDbType.SmallInt
                Case t Is GetType(Integer) : dbTipo = SqlDbType.Int
                Case t Is GetType(Double) : dbTipo = SqlDbType.Float
                Case t Is GetType(Boolean) : dbTipo = SqlDbType.Bit
                Case t Is GetType(Date) : dbTipo = SqlDbType.DateTime
                Case t Is GetType(Byte()) : dbTipo = SqlDbType.Image
                Case Else : dbTipo = SqlDbType.NVarChar
            End Select
            Dim par As New SqlParameter(nome, dbTipo)
            par.SourceColumn = colonna
            par.SourceVersion = versione
            Return par
        End Function

        ''' <summary>
        ''' Runs cmd with the values in the order of its parameters; an @IsNull_X parameter takes 1 or
        ''' 0 from the value of the @Original_X that follows it. Nothing is sent as NULL.
        ''' </summary>
        Friend Function EseguiComando(ByVal cmd As SqlCommand, ByVal valori() As Object) As Integer
            Dim v As Integer = 0
            For Each par As SqlParameter In cmd.Parameters
                If par.ParameterName.StartsWith("@IsNull_") Then
                    par.Value = If(valori(v) Is Nothing, 1, 0)
                Else
                    par.Value = If(valori(v), DBNull.Value)
                    v += 1
                End If
            Next
            Dim statoPrima As ConnectionState = cmd.Connection.State
            If (cmd.Connection.State And ConnectionState.Open) <> ConnectionState.Open Then
                cmd.Connection.Open()
            End If
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                If statoPrima = ConnectionState.Closed Then
                    cmd.Connection.Close()
                End If
            End Try
        End Function
    End Module

    Partial Public Class G_AnaErogTableAdapter

        Private Sub InitAdapter()
            Me._adapter = New SqlDataAdapter()
            CreaComandi(Me._adapter, Me.Connection, "G_AnaErog", Me.GetType())
        End Sub

        ''' <summary>
        ''' The full Update that the short one calls: CodErogante, the other columns in the order of
        ''' Insert, then the original values in the order of Delete.
        ''' </summary>
        Public Overloads Overridable Function Update(ByVal CodErogante As Short, ByVal ParamArray valori() As Object) As Integer
            Dim tutti(valori.Length) As Object
            tutti(0) = CodErogante
            valori.CopyTo(tutti, 1)
            Return EseguiComando(Me.Adapter.UpdateCommand, tutti)
        End Function
    End Class

    Partial Public Class Z_AnaDPTableAdapter

        Private Sub InitAdapter()
            Me._adapter = New SqlDataAdapter()
            CreaComandi(Me._adapter, Me.Connection, "Z_AnaDP", Me.GetType())
        End Sub
    End Class

    ''' <summary>
    ''' Connection and fill of the read-only adapters below. The connection string is the
    ''' APWCUDConnectionString setting until the caller sets its own.
    ''' </summary>
    Public MustInherit Class AdapterLettura
        Inherits Global.System.ComponentModel.Component

        Private _connection As SqlConnection

        Friend Property Connection() As SqlConnection
            Get
                If _connection Is Nothing Then
                    _connection = New SqlConnection(My.MySettings.Default.APWCUDConnectionString)
                End If
                Return _connection
            End Get
            Set(ByVal value As SqlConnection)
                _connection = value
            End Set
        End Property

        Protected Function Leggi(Of T As {DataTable, New})(ByVal sql As String, ByVal ParamArray parametri() As SqlParameter) As T
            Dim cmd As New SqlCommand(sql, Me.Connection)
            cmd.Parameters.AddRange(parametri)
            Dim dataTable As New T
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class

    Public Class Z_CampiDPTableAdapter
        Inherits AdapterLettura

        ''' <summary>The fields of the employer whose IDDP is above IDDP (0: all of them).</summary>
        Public Function GetData(ByVal CodErogante As Integer, ByVal IDDP As Integer) As DataSet1.Z_CampiDPDataTable
            Return Leggi(Of DataSet1.Z_CampiDPDataTable)("SELECT CodErogante, IDDP, Deco, Tipo FROM Z_CampiDP WHERE CodErogante = @CodErogante AND IDDP > @IDDP ORDER BY IDDP",
                                                         New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@IDDP", IDDP))
        End Function
    End Class

    Public Class Z_TabFilialiTableAdapter
        Inherits AdapterLettura

        Public Function GetData(ByVal CodErogante As Integer) As DataSet1.Z_TabFilialiDataTable
            Return Leggi(Of DataSet1.Z_TabFilialiDataTable)("SELECT * FROM Z_TabFiliali WHERE CodErogante = @CodErogante ORDER BY Codice",
                                                            New SqlParameter("@CodErogante", CodErogante))
        End Function
    End Class

    Public Class CO_RegioniTableAdapter
        Inherits AdapterLettura

        Public Function GetData() As DataSet1.CO_RegioniDataTable
            Return Leggi(Of DataSet1.CO_RegioniDataTable)("SELECT * FROM CO_Regioni ORDER BY IDReg")
        End Function
    End Class

    Public Class Z_TestiDP_ElaTableAdapter
        Inherits AdapterLettura

        Public Function GetData(ByVal CodErogante As Integer) As DataSet1.Z_TestiDP_ElaDataTable
            Return Leggi(Of DataSet1.Z_TestiDP_ElaDataTable)("SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,'') as ValoreDP FROM Z_TestiDP_Ela WHERE (CodErogante = @CodErogante)",
                                                             New SqlParameter("@CodErogante", CodErogante))
        End Function

        Public Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As DataSet1.Z_TestiDP_ElaDataTable
            Return Leggi(Of DataSet1.Z_TestiDP_ElaDataTable)("SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,'') as ValoreDP FROM Z_TestiDP_Ela WHERE (CodErogante = @CodErogante) AND CodDipendente = @CodDipendente",
                                                             New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@CodDipendente", CodDipendente))
        End Function
    End Class

    Public Class Z_VarDPTableAdapter
        Inherits AdapterLettura

        Public Function GetData(ByVal CodErogante As Integer) As DataSet1.Z_VarDPDataTable
            Return Leggi(Of DataSet1.Z_VarDPDataTable)("SELECT CodErogante, CodDipendente, CodVM, ValoreVM FROM Z_VarDP WHERE (CodErogante = @CodErogante)",
                                                       New SqlParameter("@CodErogante", CodErogante))
        End Function

        Public Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As DataSet1.Z_VarDPDataTable
            Return Leggi(Of DataSet1.Z_VarDPDataTable)("SELECT CodErogante, CodDipendente, CodVM, ValoreVM FROM Z_VarDP WHERE (CodErogante = @CodErogante) AND CodDipendente = @CodDipendente",
                                                       New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@CodDipendente", CodDipendente))
        End Function
    End Class

End Namespace
