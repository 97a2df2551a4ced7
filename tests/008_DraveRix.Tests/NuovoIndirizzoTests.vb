Imports DraveRix
Imports Xunit

Partial Public Class IndirizziTests

    ''' <summary>
    ''' Employee 89/9 starts with one open address. The new-address flow is then driven through its
    ''' two dialogs and abandoned, so the address rows must come out unchanged.
    ''' </summary>
    <Fact>
    Public Sub NuovoIndirizzo_DialogoChiusoSenzaSalvare_LasciaApertoIlPrecedente()
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (89, 9, 1, 'ROSSI', 'ELSA')")
        Esegui(csLav, "INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd) VALUES (89, 9, '2020-01-01', 'VIA VECCHIA 1')")
        ' Each step is keyed by the type of the dialog it drives. The date dialog gets 1 March
        ' 2025 and its cmd_1 pressed. The modify dialog is left through cmd_2 without touching
        ' anything.
        Dim Passi As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmIndirizzoData), Sub(d)
                                            Trova(Of DateTimePicker)(d, "DT1").Value = New Date(2025, 3, 1)
                                            Premi(Trova(Of Control)(d, "cmd_1"))
                                        End Sub},
            {GetType(frmIndirizzoModifica), Sub(m) Premi(Trova(Of Control)(m, "cmd_2"))}}

        ConDipendente(89, 9, Passi, Sub(f) Trova(Of Button)(f, "btnNuovoIndirizzo").PerformClick())

        ' Still exactly one row without DataFine, and its text is the old one, so the old address
        ' was neither closed nor joined by a new row.
        Assert.Equal(1, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_AnaIndirizzi WHERE CodErogante = 89 AND CodDipendente = 9 AND DataFine IS NULL")))
        Assert.Equal("VIA VECCHIA 1", CStr(Leggi(csLav, "SELECT Indd FROM Z_AnaIndirizzi WHERE CodErogante = 89 AND CodDipendente = 9")))
    End Sub

End Class
