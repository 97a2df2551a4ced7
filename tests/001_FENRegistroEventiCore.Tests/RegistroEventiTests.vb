Imports System.Data.SqlClient
Imports System.Reflection
Imports FENRegistroEventiCore
Imports TestSupport
Imports Xunit

Public Class RegistroEventiTests

    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(sql, cs)
            da.Fill(dt)
        End Using
        Return dt
    End Function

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

    Private Shared Sub Evento(ByVal cs As String, ByVal app As Integer, ByVal utente As Integer, ByVal data As Date, ByVal descrizione As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            ' Inserts a row directly, bypassing RegistraEvento, so a test can pick any date and
            ' user; IDEvento is fixed at 3, Dettaglio is empty, and Errore and DB are 0.
            Using cmd As New SqlCommand("INSERT INTO E_RegistroEventi (Data, IDUtente, IDEvento, Descrizione, IDApplicazione, Dettaglio, Errore, DB) VALUES (@d, @u, 3, @s, @a, '', 0, 0)", cn)
                cmd.Parameters.AddWithValue("@d", data)
                cmd.Parameters.AddWithValue("@u", utente)
                cmd.Parameters.AddWithValue("@s", descrizione)
                cmd.Parameters.AddWithValue("@a", app)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function Descrizioni(ByVal f As frmRegistroEventi) As List(Of String)
        Dim grid = CType(f.Controls.Find("Grid", True)(0), C1.Win.FlexGrid.C1FlexGrid)
        Dim l As New List(Of String)
        ' Starts at row 1 to skip the grid's fixed header row at row 0.
        For r As Integer = 1 To grid.Rows.Count - 1
            l.Add(CStr(grid.GetData(r, "DESCRIZIONE")))
        Next
        Return l
    End Function

    Private Shared Sub Chiama(ByVal f As Object, ByVal metodo As String, ByVal ParamArray argomenti() As Object)
        ' GetMethod returns Nothing for a misspelled name, so the test then fails with an
        ' exception rather than skipping the call.
        f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, argomenti)
    End Sub

    <Fact>
    Public Sub RegistraEvento_LaDescrizioneSegueIlCodiceEvento()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWGEN")
        Esegui(cs, "DELETE FROM E_RegistroEventi WHERE IDApplicazione = 71")

        ' Event 7 with values 12 and 42 is expected to become "Erogante: 012 - Percipiente:
        ' 00042", with the last argument stored in Dettaglio as "Versione programma: 1.0"; event
        ' 15 keeps the given text as its description.
        RegistroEventi.RegistraEvento(7, 5, 71, cs, 0, 12, 42, "", "", "", "", "1.0")
        RegistroEventi.RegistraEvento(15, 5, 71, cs, 0, -1, -1, "", "", "Utente MARIO creato")

        Dim dt = Leggi(cs, "SELECT IDEvento, Descrizione, Dettaglio FROM E_RegistroEventi WHERE IDApplicazione = 71 ORDER BY IDRegistro")
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("Erogante: 012 - Percipiente: 00042", dt.Rows(0)("Descrizione"))
        Assert.Equal("Versione programma: 1.0", dt.Rows(0)("Dettaglio"))
        Assert.Equal("Utente MARIO creato", dt.Rows(1)("Descrizione"))
    End Sub

    <Fact>
    Public Sub Visualizzatore_MostraSoloGliEventiDellUtenteEFiltraPerData()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWGEN")
        Esegui(cs, "DELETE FROM E_RegistroEventi WHERE IDApplicazione = 72")
        Evento(cs, 72, 5, New Date(2024, 3, 1, 9, 0, 0), "mio del primo")
        Evento(cs, 72, 5, New Date(2024, 3, 2, 9, 0, 0), "mio del due")
        Evento(cs, 72, 6, New Date(2024, 3, 1, 10, 0, 0), "di un altro")

        Using f As New frmRegistroEventi()
            ' Opens the viewer for user 5 and application 72, so the row of user 6 must be absent.
            f.Init(5, 72, cs, False, False, False)
            Dim tutti = Descrizioni(f)
            Assert.Equal(2, tutti.Count)
            Assert.DoesNotContain("di un altro", tutti)

            ' After the picker is set to 1 March and CaricaDati runs, only the 09:00 row of that
            ' day is expected, so the filter compares the day and ignores the time of day.
            CType(f.Controls.Find("DTPicker", True)(0), C1.Win.Calendar.C1DateEdit).Value = New Date(2024, 3, 1)
            Chiama(f, "CaricaDati")
            Assert.Equal({"mio del primo"}, Descrizioni(f))
        End Using
    End Sub

    <Fact>
    Public Sub Riduci_TieneGliEventiDellUltimoAnnoERegistraLEvento60()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWGEN")
        Esegui(cs, "DELETE FROM E_RegistroEventi WHERE IDApplicazione = 73")
        Evento(cs, 73, 1, Today.AddDays(-400), "vecchio")
        Evento(cs, 73, 1, Today.AddDays(-10), "recente")

        Using f As New frmRegistroEventi()
            f.Init(1, 73, cs, True, False, False)
            ' Polls every 100 ms for the confirmation box opened by the ARP key and stops at once,
            ' so cmd_1 is pressed only once; the press is made by raising OnMouseUp through
            ' reflection.
            Dim conferma As New Timer With {.Interval = 100}
            AddHandler conferma.Tick, Sub()
                                          For Each aperta As Form In Application.OpenForms
                                              If TypeOf aperta Is FeniceUCCore.frmMsgBox Then
                                                  conferma.Stop()
                                                  Dim si As Control = aperta.Controls.Find("cmd_1", True)(0)
                                                  GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(si, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                                  Exit For
                                              End If
                                          Next
                                      End Sub
            conferma.Start()
            ' Presses the ARP key by passing its Integer value to the private handler.
            Chiama(f, "Pulsantiera_TastoPremuto", CInt(FeniceUCCore.ucPulsantiera.Tasti.ARP))
        End Using

        Dim dt = Leggi(cs, "SELECT IDEvento, Descrizione FROM E_RegistroEventi WHERE IDApplicazione = 73 ORDER BY IDRegistro")
        ' The 400-day-old row is expected to be gone and the 10-day-old one kept, followed by a
        ' new row with an empty description and IDEvento 60.
        Assert.Equal({"recente", ""}, (From r As DataRow In dt.Rows Select CStr(r("Descrizione"))).ToArray())
        Assert.Equal(60, CInt(dt.Rows(1)("IDEvento")))
    End Sub

End Class
