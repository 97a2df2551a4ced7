' Loads the global setup rows from the general database when the object is built, trying the rows
' for the given user first, then the rows for ID 0, then the unfiltered table. If a load throws,
' it falls back to an empty table. The properties read only the first row and return fixed
' defaults when the table is empty. SbloccaUff_new and MemoUltimoNumero write back through the
' same adapter type and connection string, so they rely on the constructor having filled dtSetup.
Imports System.Data.SqlClient
Imports APWUtility.Utilità

Public Class clsGLobSetup

    Private dtSetup As AppGen.A_GlobSetupDataTable

    Public Property dataTable() As DataTable
        Get
            Return dtSetup
        End Get
        Set(value As DataTable)

        End Set
    End Property

    Public Property TipoCedolino() As String
        Get
            ' With no setup rows this returns ""; Nz turns a null t15 into "" as well.
            If dtSetup.Rows.Count > 0 Then
                TipoCedolino = Nz(dtSetup.Rows(0).Item("t15"), "")
            Else
                TipoCedolino = ""
            End If

        End Get
        Set(value As String)

        End Set
    End Property

    Public Property NascondiMatricolaSuLUL() As Boolean
        Get
            ' An empty table gives True, but a row with a null o7 gives False.
            If dtSetup.Rows.Count > 0 Then
                NascondiMatricolaSuLUL = Nz(dtSetup.Rows(0).Item("o7"), False)
            Else
                NascondiMatricolaSuLUL = True
            End If

        End Get
        Set(value As Boolean)

        End Set
    End Property

    Sub New(Optional ByVal IDUtente As Integer = 0)
        Dim Ok As Boolean
        Dim tAd As New AppGenTableAdapters.A_GlobSetupTableAdapter

        tAd.Connection.ConnectionString = GlobConnStringGen

        Try
            Ok = False
            ' A zero or negative IDUtente skips the per-user lookup and goes straight to the ID 0
            ' rows.
            If IDUtente > 0 Then
                dtSetup = tAd.GetDataByID(IDUtente)
                If dtSetup.Rows.Count > 0 Then
                    Ok = True
                End If
            End If
            If Ok = False Then
                dtSetup = tAd.GetDataByID(0)
                If dtSetup.Rows.Count > 0 Then
                    dtSetup = tAd.GetDataByID(0)
                    Ok = True
                End If
            End If
            ' Reached only when both ID lookups came back empty; GetData loads without the ID
            ' filter.
            If Ok = False Then
                dtSetup = tAd.GetData()
            End If
        Catch ex As Exception
            ' The empty typed table keeps dtSetup non-Nothing, so the properties fall back to
            ' their empty-table defaults instead of throwing.
            dtSetup = New AppGen.A_GlobSetupDataTable
        End Try
    End Sub

    Sub SbloccaUff_new(ByRef Sblocca As Boolean)
        Dim tAd As New AppGenTableAdapters.A_GlobSetupTableAdapter

        tAd.Connection.ConnectionString = GlobConnStringGen

        Try
            ' Uses the ID of the first loaded row. On an empty table Rows(0) throws, the catch
            ' swallows it, and Sblocca keeps the value the caller passed.
            tAd.Update_o1_st30(dtSetup.Rows(0).Item("ID"))
            Sblocca = False

        Catch ex As Exception

        End Try

    End Sub

    Sub MemoUltimoNumero(ByVal NumFinale As Long, Optional ByVal IDUtente As Long = 0)
        Dim tAd As New AppGenTableAdapters.A_GlobSetupTableAdapter

        tAd.Connection.ConnectionString = GlobConnStringGen

        Try

            ' Writes only if at least one setup row was loaded; the IDUtente parameter is passed
            ' as given, not read from the row.
            If dtSetup.Rows.Count > 0 Then
                tAd.UpdateN5(NumFinale, IDUtente)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
