Imports DraveRix
Imports TestSupport
Imports Xunit

''' <summary>
''' The F24 of a period (020 Funzione 2: F24.CreaF24) from made-up processed payroll rows (Z_NumDP_Ela) of employer 88.
''' </summary>
Public Class F24Tests

    ''' <summary>
    ''' Both connection strings go to CreaF24, but every row the tests seed and every result they
    ''' read is in csLav; csGen is only passed on.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    ' IRPEF refunded (1118) 150 above the 100 withheld (1101): the 50 left goes out as a 1627 credit, set against
    ' the 200 of self-employed withholdings (1102).
    <Fact>
    Public Sub CreaF24_IlRimborsoEccedenteVaACreditoIn1627()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, Stdm) VALUES (183, 'VERDI SRL', 1)")
        ' The F24 header for the period has to exist before the call, since the Sald asserted
        ' below is read back from this same row.
        Esegui(csLav, "INSERT INTO F_F24Gen (CodErogante, PERI, Azcr) VALUES (183, '20250301', 'VERDI SRL')")
        Esegui(csLav, "INSERT INTO Z_AusMeseTab (CodErogante, Dat2) VALUES (183, '01/03/2025')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (183, 1, 1, 'GAMMA', 'TRE')")
        Esegui(csLav, "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (183, 1, 1101, 100), (183, 1, 1118, 150), (183, 1, 1102, 200), (183, 1, 3035, 160)")

        ' The period goes in as "202503" and comes back on the F24 rows as Peri '20250301'; the
        ' outcome is checked only through the tables and Variabili.ListaErrori.
        F24.CreaF24(183, csLav, csGen, "202503", "", F24.ListaCentriCosto(), False, 1)

        ' Errors are joined with line feeds so a failing assert shows every message at once; an
        ' empty string means none was recorded.
        Assert.Equal("", String.Join(vbLf, Variabili.ListaErrori))
        ' Leggi returns an object, hence CDbl; the 50 is the 150 refunded minus the 100 withheld.
        Assert.Equal(50.0, CDbl(Leggi(csLav, "SELECT ImCr FROM F_F24Erario WHERE CodErogante = 183 AND CoTr = '1627'")))
        ' LIKE with no wildcard matches only the exact text; 150 is the 200 of 1102 less the 50
        ' credit.
        Assert.Equal(150.0, CDbl(Leggi(csLav, "SELECT Sald FROM F_F24Gen WHERE CodErogante = 183 AND Peri LIKE '20250301'")))
    End Sub

    ' March 2016: a negative 1105 (-80) goes out once, as a 1629 credit, set against the 200 withheld (1101).
    <Fact>
    Public Sub CreaF24_1105NegativoNel2016VaACreditoSoloIn1629()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, Stdm) VALUES (184, 'BIANCHI SRL', 1)")
        Esegui(csLav, "INSERT INTO F_F24Gen (CodErogante, PERI, Azcr) VALUES (184, '20160301', 'BIANCHI SRL')")
        Esegui(csLav, "INSERT INTO Z_AusMeseTab (CodErogante, Dat2) VALUES (184, '01/03/2016')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (184, 1, 1, 'DELTA', 'QUATTRO')")
        Esegui(csLav, "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (184, 1, 1101, 200), (184, 1, 1105, -80), (184, 1, 3035, 160)")

        F24.CreaF24(184, csLav, csGen, "201603", "", F24.ListaCentriCosto(), False, 1)

        Assert.Equal("", String.Join(vbLf, Variabili.ListaErrori))
        ' Summing both codes makes the check count the credit once: 80 on 1629 alone gives 80,
        ' while the same 80 also written on 1627 would sum to 160.
        Assert.Equal(80.0, CDbl(Leggi(csLav, "SELECT SUM(ImCr) FROM F_F24Erario WHERE CodErogante = 184 AND CoTr IN ('1627', '1629')")))
        ' 200 withheld less the 80 credit leaves 120.
        Assert.Equal(120.0, CDbl(Leggi(csLav, "SELECT Sald FROM F_F24Gen WHERE CodErogante = 184 AND Peri LIKE '20160301'")))
    End Sub

    ''' <summary>
    ''' The IRPEF lines of two employees are expected to collapse into one 1001 row for the period,
    ''' with no dialog shown on the way.
    ''' </summary>
    <Fact>
    Public Sub CreaF24_RiportaLeRitenuteDelMeseInErarioETotali()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, Stdm) VALUES (88, 'ROSSI SRL', 1)")
        ' The first sheet's header, as entered for the period.
        Esegui(csLav, "INSERT INTO F_F24Gen (CodErogante, PERI, Azcr) VALUES (88, '20250301', 'ROSSI SRL')")
        Esegui(csLav, "INSERT INTO Z_AusMeseTab (CodErogante, Dat2) VALUES (88, '01/03/2025')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (88, 1, 1, 'ALFA', 'UNO'), (88, 2, 1, 'BETA', 'DUE')")
        ' IRPEF withheld (1101) 300 + 200, of which 50 refunded (1118); 160 workable hours (3035) on the main centre 0.
        Esegui(csLav, "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (88, 1, 1101, 300), (88, 1, 1118, 50), " &
               "(88, 1, 3035, 160), (88, 2, 1101, 200), (88, 2, 3035, 160)")

        ' Messaggi collects every window the timer answers; the test expects it empty, so a dialog
        ' opened by CreaF24 fails the test instead of blocking it.
        Dim Messaggi As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread through the message loop, which a modal
        ' dialog keeps running, so it can close dialogs that would otherwise wait for a user.
        Dim Risposte As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Risposte.Tick, Sub()
                                      ' The progress form frmAvanzamento is left alone; Tag marks
                                      ' a form as handled so a later tick does not record it
                                      ' twice.
                                      For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Tag Is Nothing AndAlso Not TypeOf x Is FeniceUCCore.frmAvanzamento).ToList
                                          m.Tag = "risposto"
                                          ' The text comes from a private msgbox_text field read
                                          ' by reflection when the type has one (?. yields Nothing
                                          ' otherwise), plus the text of any txMex controls.
                                          Messaggi.Add(m.GetType.Name & ": " & CStr(m.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(m)) & String.Join(" ", m.Controls.Find("txMex", True).Select(Function(c) c.Text)))
                                          m.Close()
                                      Next
                                  End Sub
        Risposte.Start()
        Dim CentriCosto = F24.ListaCentriCosto()
        F24.CreaF24(88, csLav, csGen, "202503", "", CentriCosto, False, 1)
        ' Stopped right after the call so no tick runs during the asserts.
        Risposte.Stop()

        Assert.Empty(Messaggi)
        Assert.Equal("", String.Join(vbLf, Variabili.ListaErrori))
        ' 300 + 200 withheld minus 50 refunded gives the 450 debit on 1001.
        Assert.Equal(450.0, CDbl(Leggi(csLav, "SELECT ImDe FROM F_F24Erario WHERE CodErogante = 88 AND Peri LIKE '20250301' AND CoTr = '1001'")))
        ' Anno holds month and year, "03/2025", for the March period.
        Assert.Equal("03/2025", CStr(Leggi(csLav, "SELECT Anno FROM F_F24Erario WHERE CodErogante = 88 AND CoTr = '1001'")))
        ' With no credit on the sheet, the balance equals the 450 debit.
        Assert.Equal(450.0, CDbl(Leggi(csLav, "SELECT Sald FROM F_F24Gen WHERE CodErogante = 88 AND Peri LIKE '20250301'")))
    End Sub

End Class
