' Manages the sick-leave practice records of the selected employee: it loads the employee's data,
' parameters and service table, creates and deletes practices, and recomputes day and hour counts
' on the record held in ListaDati(0). CaricaAusiliariaMese sets the working month and year that
' CreaNuovaPratica stamps on new records. CaricaDatiPercipiente fills AP, GenDP, m_Qualifica and
' TS, which the counting and creation code reads, so it has to run first. Most failures are shown
' in a critical message box, but TestaSePieno, TX_Validated, CaricaAusiliariaMese and
' TestInquadramentoPrevidenziale swallow exceptions and fall back to their defaults.
Imports FeniceUCCore
Imports SyriVio
Imports SyriVio.Models
Imports Microsoft.EntityFrameworkCore
Imports RenvoLin
Imports RenvoLin.UtilDatabaseGen
Imports APWEntityEXT
Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

    'Variabili locali classe 

    Private Function TestaSePieno(ByVal riga As Integer) As Boolean
        ' Reports whether a grid row holds any data. For row riga it reads Tn(2·riga) and
        ' Tn(2·riga+1), Dt(OffSet+2·(riga−1)) and the next Dt, and Nd(riga+OffSet). Any nonzero
        ' number or valid date gives True. An exception leaves the result False.
        Dim IndiceNd As Integer
        Dim ris As Boolean = False
        Dim OffSet As Integer = cCostantiLocali.PrimoNDSezINPS - 1
        Try
            'TN
            IndiceNd = riga + OffSet
            ' Property names are built with two-digit padding, so riga 3 reads Tn06 here and Tn07
            ' on the next test.
            If Utilità.GetProp(ListaDati(0), "Tn" & Format(riga * 2, "00")) <> 0 Then
                ris = True
            ElseIf Utilità.GetProp(ListaDati(0), "Tn" & Format(riga * 2 + 1, "00")) <> 0 Then
                ris = True
            ElseIf IsDate(Utilità.GetProp(ListaDati(0), "Dt" & Format(OffSet + 2 * (riga - 1), "00"))) Then
                ris = True
            ElseIf IsDate(Utilità.GetProp(ListaDati(0), "Dt" & Format(OffSet + 2 * (riga - 1) + 1, "00"))) Then
                ris = True
            ElseIf Utilità.GetProp(ListaDati(0), "Nd" & Format(IndiceNd, "00")) <> 0 Then
                ris = True
            End If
        Catch ex As Exception
        End Try
        Return ris
    End Function

    Private Sub TX_Validated(sender As Object, e As EventArgs) Handles TXTX03.txtValidated
        Try
            ' Any value other than the "yes" constant, including empty, is normalised to the "no"
            ' constant before the retribution is recalculated.
            If ListaDati(0).Tx03 <> cCostantiLocali.SesteGiornateSi Then
                ListaDati(0).Tx03 = cCostantiLocali.SesteGiornateNo
            End If

            RicalcolaRetribuzione()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CalcolaGGEvento()
        Try
            With ListaDati(0)
                If IsDate(.Dt01) And IsDate(.Dt02) Then
                    ' The count is inclusive, so the same start and end date gives 1, and the
                    ' first to the fifth of a month gives 5. An end before the start gives zero or
                    ' less; the end-date box is coloured red, but processing still goes on.
                    .Tn01 = DateDiff(DateInterval.Day, CDate(.Dt01), CDate(.Dt02)) + 1
                    If .Tn01 <= 0 Then
                        DTDT02.BackColor = Color.Red
                    End If
                End If
            End With
            ' Derived periods are recomputed from the new day count, then saved and reloaded, and
            ' the controls are rebound so the form shows the persisted values.
            CalcolaGGPrecedentiMalattia()
            CalcolaPeriodiINPS()
            CalcolaPeriodiAzienda()
            SalvaMalattia()
            CaricaDati()
            cGestInput.CaricaDatiControlli(ListaDati, Me)
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message, MsgBoxStyle.Critical, Me.Text, 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub
    Private Sub ContaOreGiorni(Riga As Integer)
        Dim DT1 As Date
        Dim DT2 As Date
        Dim ADate As Date
        Dim NumGiorni As Single = 0
        Dim NumOre As Single = 0
        Try
            With ListaDati(0)
                ' Riga picks the date pair Dt(46+2·Riga) and Dt(47+2·Riga), so Riga 1 reads Dt48
                ' and Dt49. A value that is not a date leaves its variable at the default Date.
                If IsDate(Utilità.GetProp(ListaDati(0), "Dt" & Format(46 + Riga * 2, "00"))) Then DT1 = Utilità.GetProp(ListaDati(0), "Dt" & Format(46 + Riga * 2, "00"))
                If IsDate(Utilità.GetProp(ListaDati(0), "Dt" & Format(47 + Riga * 2, "00"))) Then DT2 = Utilità.GetProp(ListaDati(0), "Dt" & Format(47 + Riga * 2, "00"))
                'test per inserire calcolo per inquadramento impiegati
                Dim TestCatImp As Boolean = False
                ' The clerical-category calculation applies when GenDP(133) is "5", when
                ' GenDP(112) is "S", or when the TS row with Idri 49 and Idco 7 has Impo 1.
                If GenDP(133).valore = "5" Then TestCatImp = True
                If GenDP(112).valore = "S" Then TestCatImp = True '12/01/2023
                If Not IsNothing(TS) Then
                    Dim tsh As ZTabSerDati = (From x In TS Where x.Idri.Equals(49) And x.Idco.Equals(7)).FirstOrDefault
                    If Not IsNothing(tsh) Then
                        If tsh.Impo = 1 Then TestCatImp = True
                    End If
                End If
                If TestCatImp Then
                    ' When N36 is positive, each date in the range adds the weekday value from N29
                    ' (Monday) through N35 (Sunday), so the result is a sum of those values, not a
                    ' plain day count.
                    If Nz(AP.N36, 0, True) > 0 Then 'gestione modifica 2023 (non dipendente da Ccnl): se n36>0 allora caricato orario giornaliero (unica colonna) => conteggio un giorno
                        ADate = DT1
                        Do While ADate <= DT2
                            Select Case ADate.DayOfWeek
                                Case DayOfWeek.Monday
                                    NumGiorni += Nz(AP.N29, 0, True)
                                Case DayOfWeek.Tuesday
                                    NumGiorni += Nz(AP.N30, 0, True)
                                Case DayOfWeek.Wednesday
                                    NumGiorni += Nz(AP.N31, 0, True)
                                Case DayOfWeek.Thursday
                                    NumGiorni += Nz(AP.N32, 0, True)
                                Case DayOfWeek.Friday
                                    NumGiorni += Nz(AP.N33, 0, True)
                                Case DayOfWeek.Saturday
                                    NumGiorni += Nz(AP.N34, 0, True)
                                Case DayOfWeek.Sunday
                                    NumGiorni += Nz(AP.N35, 0, True)
                            End Select
                            ADate = ADate.AddDays(1)
                        Loop
                    Else
                        ' Otherwise the code counts days other than Sunday, and also leaves out
                        ' Saturday when Tx03 is "S". It then converts that count into hours,
                        ' scaled by the Tx09 percentage.
                        ADate = DT1
                        Do While ADate <= DT2
                            If ADate.DayOfWeek <> DayOfWeek.Sunday Then
                                If (.Tx03 <> "S") Or (.Tx03 = "S" And (Not ADate.DayOfWeek = DayOfWeek.Saturday)) Then
                                    NumGiorni += 1
                                End If
                            End If

                            ADate = ADate.AddDays(1)
                        Loop
                        ' Example: a Monday-to-Friday range with Tx03 "S" gives 5×8 = 40, and with
                        ' Tx09 "50" this becomes 20. A Monday-to-Saturday range without "S" gives
                        ' 6×40/6 = 40. An empty Tx09 leaves NumOre at 0, which gives 0.
                        If .Tx03 = "S" Then
                            NumGiorni = NumGiorni * 8
                        Else
                            NumGiorni = (NumGiorni * 40) / 6
                        End If
                        If .Tx09 <> String.Empty Then NumOre = CSng(.Tx09)
                        NumGiorni = (NumGiorni * CSng(NumOre)) / 100
                    End If
                Else
                    ' For other categories, every day that is not a Sunday counts as one day.
                    ADate = DT1
                    Do While ADate <= DT2
                        If ADate.DayOfWeek <> DayOfWeek.Sunday Then
                            NumGiorni += 1
                        End If
                        ADate = ADate.AddDays(1)
                    Loop
                End If
                ' The result goes to Nd(47+Riga), so Riga 1 writes Nd48.
                Utilità.SetProp(ListaDati(0), "Nd" & Format(47 + Riga, "00"), CDbl(NumGiorni))
            End With
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message, MsgBoxStyle.Critical, Me.Text, 0, 14.0F, True, False, "", "", "", "", "")
        End Try

    End Sub
    Private Sub CaricaDatiPercipiente()
        Dim cq As New clsCategoria
        Try
            Dim ca As New clsAnagraficaPercipiente(Parametri.ConnStringLav)
            ' AP, GenDP, m_Qualifica and TS loaded here are read later by ContaOreGiorni,
            ' CreaNuovaPratica and TestInquadramentoPrevidenziale.
            AP = ca.CaricaPercipiente(Parametri.CodErogante, SelDip.Percipiente.CodDipendente)
            CaricaDPGen(Parametri.ConnStringLav, Parametri.CodErogante, 0, GenDP, SelDip.Percipiente.CodDipendente)
            ' The checkbox is visible only when the employee's Flst flag is true; a null flag
            ' counts as False.
            UchkCaricaDaElaborato.Visible = Nz(AP.Flst, False, True)
            cq.Init(Parametri.ConnStringLav, Parametri.CodErogante)
            m_Qualifica = Nz(cq.GetQualifica(Parametri.ConnStringLav, Parametri.CodErogante, GenDP(133).valore), String.Empty, True)
            'Carica _tabserdati
            cTS = New clsTabSerDati(Parametri.ConnStringLav)
            TS = cTS.CaricaTabSerDati(Parametri.CodErogante)
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message, MsgBoxStyle.Critical, Me.Text, 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub
    Private Sub CreaNuovaPratica()
        Dim cM As New ZTabMalattium
        Try
            ' The record starts from the defaults set by NzTabMalattia. Its id is one more than
            ' the highest practice id of the current employer.
            cM = cTD.NzTabMalattia(cM)
            With cM
                .CodErogante = Parametri.CodErogante
                .Idpratica = cTD.MaxIDPratica(Parametri.CodErogante, Parametri.ConnStringLav) + 1
                .CodDipendente = SelDip.Percipiente.CodDipendente
                .CoNo = Nz(AP.Cogd, "", True) & " " & Nz(AP.Nomd, "", True)
                .Qualifica = m_Qualifica
                .Cfis = Nz(AP.Cofi, "", True)
                .Tx03 = IIf(UCase(GenDP(180).valore) = "S", "S", "N")
                .Tx04 = GenDP(133).valore
                .Mese = m_MeseAM
                .Anno = m_AnnoAM
                Dim ultimaM = cTD.CaricaUltimaMalattia(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav)
                ' A new practice has TipoEvento 1 when the employee has no earlier practice or the
                ' last one was closed (FineEvento 1). Otherwise it has TipoEvento 2.
                ' TestTipoEvento then receives both the last record and the new one.
                If IsNothing(ultimaM) Then
                    .TipoEvento = 1
                Else
                    If ultimaM.FineEvento = 1 Then
                        .TipoEvento = 1
                    Else
                        .TipoEvento = 2
                    End If
                End If
                TestTipoEvento(ultimaM, cM)
                .FineEvento = 1
                .CodEvento = TestInquadramentoPrevidenziale()
                ' Default values for Nd10 and Nd13 depend on GenDP(133). Values other than "2",
                ' "4" or "5" keep the values from NzTabMalattia.
                Select Case GenDP(133).valore  '26/01/2022
                    Case "2"
                        .Nd10 = 30
                        .Nd13 = 30   'Modificato 5 ottobre 2021
                    Case "4"
                        .Nd10 = 26
                        .Nd13 = 25
                    Case "5"
                        .Nd10 = 0
                        .Nd13 = 25
                End Select
                .Tx09 = GenDP(407).valore
                If .TipoEvento = 1 Then
                    ' For TipoEvento 1, Dt03 and Dt04 span the month before the working month:
                    ' with m_MeseAM "03", Dt03 is the first of month 02. DateSerial with day 0
                    ' gives that month's last day. The CDate parse expects day/month/year text.
                    Dim ADate = DateAdd(DateInterval.Month, -1, CDate("01/" & m_MeseAM & "/" & m_AnnoAM))
                    .Dt03 = ADate
                    .Dt04 = DateSerial(ADate.Year, ADate.Month + 1, 0)
                End If
                .Ricalcola = True
            End With

            ' The combo is reloaded after the insert so that the new practice can be selected.
            cTD.InserisciMalattia(cM, Parametri.ConnStringLav)
            CaricaComboPratiche()
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message, MsgBoxStyle.Critical, Me.Text, 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub
    Private Sub CaricaAusiliariaMese()
        Dim cAM As New clsAusiliariaMese(Parametri.ConnStringLav)
        Try
            Dim am = cAM.CaricaAusMese(Parametri.CodErogante)
            If Not IsNothing(am) Then
                ' Dat2 is read as dd/mm/yyyy text: characters 4–5 give the month and everything
                ' from character 7 gives the year. A blank Dat2 falls back to today's month and
                ' year. A missing row leaves both fields unchanged.
                If Trim(Nz(am.Dat2, "", True)) <> String.Empty Then
                    m_MeseAM = Mid(am.Dat2, 4, 2)
                    m_AnnoAM = Mid(am.Dat2, 7)
                Else
                    m_MeseAM = Format(Month(Today), "00")
                    m_AnnoAM = CStr(Year(Today))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub EliminaPraticaMalattia()
        Try
            ' Deletion goes ahead only when no linked continuation exists for the selected
            ' practice and the user answers Yes. The record deleted is ListaDati(0), so it must
            ' hold the selected practice.
            If Not cTD.EsistenzaPraticaCollegata(Parametri.CodErogante, CBPratiche.SelectedValue, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav) Then
                If vbYes = GestioneMessaggi.FinestraMessaggio("Si desidera veramente eseguire l'eliminazione?" & vbCrLf & "Non sarà possibile annullare l'operazione.",
                                                                  MsgBoxStyle.YesNo + MsgBoxStyle.Question,
                                                                  Me.Text, 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                    cTD.EliminaMalattia(ListaDati(0), Parametri.ConnStringLav)
                    CaricaComboPratiche()
                End If
            Else
                GestioneMessaggi.FinestraMessaggio("Impossibile eliminare la pratica perchè esistono delle continuazioni!",
                                                                  MsgBoxStyle.Exclamation,
                                                                  Me.Text, 0, 14.0F, True, False, "", "", "", "", "")
            End If
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message, MsgBoxStyle.Critical, Me.Text, 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub
    Private Function TestInquadramentoPrevidenziale() As String
        ' Returns the first character of Chac as the event code, or "0" when no record is found,
        ' Chac is empty, or an error occurs.
        Dim TestInq As String = "0"
        Try
            Using cx As New APWCORRENTEContext(Parametri.ConnStringLav)
                ' A GenDP(1026) value of 0 means the employer's own record is used; any other
                ' value selects the branch whose Codice matches it.
                If GenDP(1026).valore = 0 Then
                    Dim ag = (From x In cx.GAnaErogs Where x.CodErogante.Equals(Parametri.CodErogante)).FirstOrDefault
                    If Not IsNothing(ag) Then
                        If Nz(ag.Chac, String.Empty, True) <> String.Empty Then
                            TestInq = ag.Chac.Substring(0, 1)
                        End If
                    End If
                Else
                    Dim ag = (From x In cx.ZTabFilialis Where x.CodErogante.Equals(Parametri.CodErogante) And x.Codice.Equals(GenDP(1026).valore)).FirstOrDefault
                    If Not IsNothing(ag) Then
                        If Nz(ag.Chac, String.Empty, True) <> String.Empty Then
                            TestInq = ag.Chac.Substring(0, 1)
                        End If
                    End If
                End If
            End Using
        Catch ex As Exception
        End Try
        Return TestInq
    End Function

End Class
