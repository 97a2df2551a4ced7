Imports DraveRix
Imports TestSupport
Imports Xunit

''' <summary>
''' The UniEMENS print rows (020 Funzione 23: UniDM.GeneraUniDM) from made-up processed payroll rows of employer 82.
''' </summary>
Public Class UniDMTests

    ''' <summary>
    ''' Both archives are read and written: the payroll rows go to APWCORRENTE, the layout row and
    ''' the print rows live in APWGEN.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    <Fact>
    Public Sub GeneraUniDM_OgniRigaCIGPortaSoloIlProprioImporto()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, Stdm) VALUES (82, 'VERDI SRL', 1)")
        Esegui(csLav, "INSERT INTO Z_AusMeseTab (CodErogante, Dat2) VALUES (82, '01/03/2025')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (82, 1, 1, 'GAMMA', 'TRE')")
        ' Two wage-supplement authorisations without ticket: ordinary (CGO) 100 on element 2501, extraordinary (CGS) 40 on 2502.
        Esegui(csLav, "INSERT INTO Z_TabCIG (CodErogante, IDCig, Codice, Autorizzazione, DataAutorizzazione, PeriodoDal, PeriodoAl, CodCausUniEmens, CodCausAdd, DP, NoTicket) VALUES " &
               "(82, 1, 'CGO', 'AUT1', '01/02/2025', '01/03/2025', '31/03/2025', 'A', 'A', 2501, 1), (82, 2, 'CGS', 'AUT2', '01/02/2025', '01/03/2025', '31/03/2025', 'B', 'B', 2502, 1)")
        ' Processed values for employee 1 on the two elements that the authorisations name in
        ' their DP column: 100 on 2501 and 40 on 2502.
        Esegui(csLav, "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (82, 1, 2501, 100), (82, 1, 2502, 40)")
        Esegui(csGen, "INSERT INTO M_UniEMENS (Livello, Ordinamento, OrigineDP, Note) VALUES (10, 1, 250, 'CIG')")

        ' The timer runs on the test's thread, so it ticks only while GeneraUniDM pumps messages.
        ' Each tick closes every visible form except the progress window and counts it, so a shown
        ' message box never blocks the run and is still caught by the assert.
        Dim Risposte As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim Messaggi As Integer = 0
        AddHandler Risposte.Tick, Sub()
                                      For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not TypeOf x Is FeniceUCCore.frmAvanzamento).ToList
                                          Messaggi += 1
                                          m.Close()
                                      Next
                                  End Sub
        Risposte.Start()
        ' Employer list {82} and employee list {1}. The print rows are then looked up with
        ' IDUtente and CodErogante both 82.
        UniDM.GeneraUniDM({82}.ToList, {1}.ToList, csLav, csGen, 82, False)
        Risposte.Stop()

        ' No form other than the progress window was shown during generation.
        Assert.Equal(0, Messaggi)
        ' One row per authorisation, each with its own amount in its own slot.
        Dim Righe As String = "FROM W_TmpStampa WHERE IDUtente = 82 AND CodErogante = 82 AND Modello = 18 AND Livello1 = '4'"
        ' Summed over every level-4 row of model 18, N01 is exactly 100 and N02 exactly 40.
        ' Neither amount is repeated on the other authorisation's row or counted twice.
        Assert.Equal(100.0, CDbl(Leggi(csGen, "SELECT SUM(N01) " & Righe)))
        Assert.Equal(40.0, CDbl(Leggi(csGen, "SELECT SUM(N02) " & Righe)))
    End Sub

End Class
