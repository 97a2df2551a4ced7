Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports RenvoLin.UtilDatabase
Imports TestSupport
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's state as Main leaves it before it opens a form: the command-line values, the general
''' connection, the user read by CaricaDatiUtente and the connection to the user's working database, on the
''' SQL Server stand-in (catalogs from db/).
''' </summary>
Friend Module Programma

    Friend ReadOnly Property CsGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Friend ReadOnly Property CsLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    Sub Esegui(ByVal cs As String, ByVal ParamArray comandi() As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each sql As String In comandi
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A user whose working database is APWCORRENTE.</summary>
    Sub CreaUtente(ByVal idUtente As Integer)
        Esegui(CsGen, "DELETE FROM A_Utenti WHERE IDUtente = " & idUtente,
               "INSERT INTO A_Utenti (IDUtente, UserName, Livello, Inibito, DBLavoro) VALUES (" & idUtente & ", 'prova" & idUtente & "', 903, 0, 'APWCORRENTE')")
    End Sub

    Sub Imposta(ByVal tipologia As Integer, ByVal erog As Integer, ByVal produzione As Integer, ByVal idUtente As Integer, ByVal percorso As String)
        Dim m As Type = Avvio.ModuloProgramma
        Dim server As String = SqlStandIn.Shared.Server
        Dim uid As String = CStr(m.GetField("GlobUID").GetValue(Nothing))
        Dim pwd As String = CStr(m.GetField("GlobPWD").GetValue(Nothing))
        m.GetField("Tipologia").SetValue(Nothing, tipologia)
        m.GetField("CodErogante").SetValue(Nothing, erog)
        m.GetField("CodProduzione").SetValue(Nothing, produzione)
        m.GetField("PercorsoEsportazione").SetValue(Nothing, percorso)
        m.GetField("VersioneProgrammaAPP").SetValue(Nothing, "1.0")
        m.GetField("GlobConnStringGEN").SetValue(Nothing, CreaConnectionString(server, "APWGEN", uid, pwd))
        m.GetMethod("CaricaDatiUtente", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, New Object() {idUtente, server})
        Dim utente As APWUtility.Strutture.T_Utente = CType(m.GetField("GlobUtente").GetValue(Nothing), APWUtility.Strutture.T_Utente)
        m.GetField("GlobConnString").SetValue(Nothing, CreaConnectionString(utente.svr, utente.DBLav, uid, pwd))
    End Sub

    ''' <summary>A control of the form by name.</summary>
    <Extension>
    Function Trova(Of T As Control)(ByVal f As Control, ByVal nome As String) As T
        Return CType(f.Controls.Find(nome, True)(0), T)
    End Function

    ''' <summary>Presses a toolbar button as the mouse does: the toolbar answers MouseUp.</summary>
    Sub Premi(ByVal tasto As Control)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tasto, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Function NuovaCartella() As String
        Dim c As String = IO.Path.Combine(IO.Path.GetTempPath(), "agib" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(c)
        Return c
    End Function

End Module
