Imports System.Data.SqlClient
Imports System.Reflection
Imports FENRegistroEventi
Imports TestSupport
Imports Xunit

Public Class RegistroEventiTests

    ''' <summary>
    ''' The adapter opens and closes the connection itself, so each read stands alone.
    ''' </summary>
    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(sql, cs)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs the statements in order on one connection, so each statement sees the effect of the
    ''' earlier ones.
    ''' </summary>
    Private Shared Sub Esegui(ByVal cs As String, ByVal ParamArray Comandi() As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each sql As String In Comandi
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes one log row for a user at a given time. Event code 3 and the other columns are fixed;
    ''' only date, user and description vary.
    ''' </summary>
    Private Shared Sub Evento(ByVal cs As String, ByVal utente As Integer, ByVal data As Date, ByVal descrizione As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand("INSERT INTO E_RegistroEventi (Data, IDUtente, IDEvento, Descrizione, IDApplicazione, Dettaglio, Errore, DB) VALUES (@d, @u, 3, @s, 1, '', 0, 0)", cn)
                cmd.Parameters.AddWithValue("@d", data)
                cmd.Parameters.AddWithValue("@u", utente)
                cmd.Parameters.AddWithValue("@s", descrizione)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Row 0 of the grid is its header, so data starts at row 1. The list keeps the grid's display
    ''' order.
    ''' </summary>
    Private Shared Function Descrizioni(ByVal f As frmRegistroEventi) As List(Of String)
        Dim grid = CType(f.Controls.Find("Grid", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)
        Dim l As New List(Of String)
        For r As Integer = 1 To grid.Rows.Count - 1
            l.Add(CStr(grid.GetData(r, "Descrizione")))
        Next
        Return l
    End Function

    ''' <summary>
    ''' Reflection reaches private instance methods such as event handlers, letting the test trigger
    ''' what a button press would do.
    ''' </summary>
    Private Shared Sub Chiama(ByVal f As Object, ByVal metodo As String, ByVal ParamArray argomenti() As Object)
        f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, argomenti)
    End Sub

    ''' <summary>
    ''' Clears the log and the users, then adds users 5 and 6, so each viewer test sees only the
    ''' events it writes.
    ''' </summary>
    Private Shared Sub PreparaDB(ByVal cs As String)
        Esegui(cs, "DELETE FROM E_RegistroEventi", "DELETE FROM A_Utenti",
               "INSERT INTO A_Utenti (IDUtente, UserName) VALUES (5, 'MARIO')",
               "INSERT INTO A_Utenti (IDUtente, UserName) VALUES (6, 'ANNA')")
    End Sub

    <Fact>
    Public Sub RegistraEvento_LaDescrizioneSegueIlCodiceEvento()
        Dim server As String = SqlStandIn.Shared.Server
        ' Employer 12 and recipient 42 are padded to three and five digits in the description.
        ' This call names a database and is expected to store 1 in DB.
        RegistroEventi.RegistraEvento(7, 5, 1, server, "APWTMP", 12, 42)
        ' When a text is given, it comes first and the employer follows after a dash. A recipient
        ' of -1 is left out.
        RegistroEventi.RegistraEvento(14, 5, 1, server, "", 3, -1, "", "", "Tabella IRPEF")
        ' With both codes at -1, only the text remains.
        RegistroEventi.RegistraEvento(RegistroEventi.E_Eventi.Reg_ArchiviaTabPer, 5, 1, server, "", -1, -1, "", "", "Tabella percipienti")

        ' Rows are ordered by IDRegistro, so row n is the n-th call above.
        Dim dt = Leggi(SqlStandIn.Shared.ConnectionString("FENGEN"), "SELECT IDEvento, Descrizione, DB FROM E_RegistroEventi ORDER BY IDRegistro")
        Assert.Equal("Erogante: 012 - Percipiente: 00042", dt.Rows(0)("Descrizione"))
        Assert.Equal(1, CInt(dt.Rows(0)("DB")))
        Assert.Equal("Tabella IRPEF - Erogante: 003", dt.Rows(1)("Descrizione"))
        Assert.Equal("Tabella percipienti", dt.Rows(2)("Descrizione"))
    End Sub

    <Fact>
    Public Sub Visualizzatore_MostraSoloGliEventiDellUtenteEFiltraPerData()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWGEN")
        PreparaDB(cs)
        Evento(cs, 5, New Date(2024, 3, 1, 9, 0, 0), "mio del primo")
        Evento(cs, 5, New Date(2024, 3, 2, 9, 0, 0), "mio del due")
        Evento(cs, 6, New Date(2024, 3, 1, 10, 0, 0), "di un altro")

        Using f As New frmRegistroEventi()
            ' Only user 5's events appear, newest first; the other user's event never shows.
            f.Init(5, "MARIO", 1, cs, False, False)
            Assert.Equal({"mio del due", "mio del primo"}, Descrizioni(f))

            ' Setting the date picker alone does not reload the grid. CaricaDati must run to apply
            ' the one-day filter.
            CType(f.Controls.Find("DTPicker", True)(0), C1.Win.C1Input.C1DateEdit).Value = New Date(2024, 3, 1)
            Chiama(f, "CaricaDati")
            Assert.Equal({"mio del primo"}, Descrizioni(f))
        End Using
    End Sub

    <Fact>
    Public Sub Riduci_TieneGliEventiDellUltimoAnnoERegistraLEvento52()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWGEN")
        PreparaDB(cs)
        ' One event is 400 days old, past a year, and one is 10 days old, within it.
        Evento(cs, 5, Today.AddDays(-400), "vecchio")
        Evento(cs, 5, Today.AddDays(-10), "recente")

        Using f As New frmRegistroEventi()
            f.Init(5, "MARIO", 1, cs, True, False)
            ' Button 5 asks for confirmation in a modal message box that blocks the call below.
            ' The timer ticks inside that box's message loop, finds it and presses its first
            ' button.
            Dim conferma As New Timer With {.Interval = 100}
            AddHandler conferma.Tick, Sub()
                                          For Each aperta As Form In Application.OpenForms
                                              If TypeOf aperta Is FeniceUC.frmMsgBox Then
                                                  ' The timer is stopped before the press so the box
                                                  ' is answered only once.
                                                  conferma.Stop()
                                                  Chiama(aperta, "Pulsantiera_TastoPremuto", 1)
                                                  Exit For
                                              End If
                                          Next
                                      End Sub
            conferma.Start()
            ' The handler is called directly with button 5, the reduce command.
            Chiama(f, "Pulsantiera_TastoPremuto", 5)
        End Using

        ' The table is read after the form is disposed, so the reduction and its log entry are
        ' complete.
        Dim dt = Leggi(cs, "SELECT IDEvento, Descrizione FROM E_RegistroEventi ORDER BY IDRegistro")
        ' The old event is gone and the recent one stays. A new row with an empty description
        ' follows it.
        Assert.Equal({"recente", ""}, (From r As DataRow In dt.Rows Select CStr(r("Descrizione"))).ToArray())
        Assert.Equal(52, CInt(dt.Rows(1)("IDEvento")))
    End Sub

End Class
