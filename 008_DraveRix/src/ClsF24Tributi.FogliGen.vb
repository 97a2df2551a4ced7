#Region "Imports"
Imports System.Text.Json
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports SyriVio
Imports SyriVio.Models
Imports MiriMex
Imports MiriMex.Models
Imports C1.Win.FlexGrid
Imports FeniceUCCore
Imports Microsoft.Data.SqlClient
Imports Microsoft.EntityFrameworkCore
Imports Utilità.Variabili
#End Region
Partial Public Class ClsF24Tributi
#Region "Parametri"
#End Region
#Region "Metodi"
    Public Sub ImportaTributiAltriEnti() 'QUESTO PER ORA E' STATICO REGIONI, INPS, INAIL ..... PER FACILITARNE L'INSERIMENTO POTREBBE
        '/TROVARE UTILIZZO UNO SPECIALE ALL'INTERNO DI DB CON EROGANTE ETC ....
        Try 'ESTRAGGO I TRIBUTI CON ERGANTE DA DB SPECIAL PER ESEMPIO REGIONI INAIL ECC .... LI METTO IN FF24enti di APW.
            Using _dbCorrente As APWCORRENTEContext = New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim TrbEnti = (From x In F24.ListaTributi Where x.Sezione.Equals(Variabili.F24Sezione.AltriEnti) Order By x.Nuri).ToList

                For Each Tributo In TrbEnti

                    Dim RigaEnte As New QUARETROEntity.Models.FF24enti

                    RigaEnte.CodErogante = Tributo.CodErogante
                    ' The key is the period followed by the page as two digits, for example Peri
                    ' "2403" on page 2 gives "240302".
                    RigaEnte.Peri = Tributo.Peri & Format(Tributo.Foglio, "00")
                    RigaEnte.Nuri = Tributo.Nuri
                    RigaEnte.CoSe = Tributo.CoSe
                    RigaEnte.CaCo = Tributo.CaCo
                    RigaEnte.CoPo = Tributo.CoPo
                    RigaEnte.Peda = Tributo.Peda
                    RigaEnte.Peal = Tributo.Peal
                    ' Amounts are rounded to 2 decimals before they are stored.
                    RigaEnte.ImDe = Utilità.Arrotonda(Tributo.ImDe, 2)
                    RigaEnte.ImCr = Utilità.Arrotonda(Tributo.ImCr, 2)

                    _dbCorrente.FF24entis.Add(RigaEnte)

                Next

                ' A single save after the loop writes all rows together. If an error is raised
                ' first, none of them are saved.
                _dbCorrente.SaveChanges()

            End Using

        Catch ex As Exception
            ' The error is handled here and not raised again, so the caller is not told that the
            ' import failed.
            GestioneMessaggi.GestisciErrore(ex, "ImportaTributiAltriEnti")
        End Try

    End Sub

    Public Sub CreaFogliGen()

        Try 'ESTRAGGO I TRIBUTI RAGGRUPPATI PER EROGANTE, PERIODO E FOGLIO (ESCLUSA SEZ. ALTRI ENTI) E CERCO IL FOGLIO GEN 01 CORRISPONDENTE IN
            'DB FFgen . SE ESISTE AGGIUNGO UN FOGLIO GEN PER OGNI FOGLIO TRIBUTO AL DB APW. OSSIA LI SEPARO DI NUOVO IN BASE AL NUMERO DI FOGLIO
            Using _dbCorrente As APWCORRENTEContext = New APWCORRENTEContext(Parametri.ConnStringLav)

                ' Grouping by body, period and page number keeps one entry per form page, with the
                ' other-bodies section left out. Gives one header check per page.
                Dim TrbEnti = (From x In F24.ListaTributi Where x.Sezione <> Variabili.F24Sezione.AltriEnti Group By x.CodErogante, x.Peri, x.Foglio Into Group Select Group.First()).ToList

                If TrbEnti.Count <> 0 Then

                    '---------------------------> CERCO FOGLIO GEN IN FFGEN
                    Dim Gen = _dbCorrente.FF24gens.FirstOrDefault(Function(x) x.CodErogante.Equals(TrbEnti(0).CodErogante) And x.Peri.Equals(TrbEnti(0).Peri & "01"))

                    '-------> SE ESISTE FOGLIO GEN CON LO STESSO CODICE EROGANTE, COERENTE ANNO E MESE con foglio 1 ALLORA INSERISCO FOGLI GEN DEI FOGLI TRIBUTO
                    If Not IsNothing(Gen) Then
                        ' The first-page header is looked up only for the body and period of the
                        ' first grouped entry. When it is missing, no page gets a header.
                        For Each Foglio In TrbEnti
                            'PER OGNI FOGLIO DEL TRIBUTO RAGGRUPPATO PER EROG, PERIODO E FOGLIO CERCO SE ESISTE IL RELATIVO FOGLIO GEN IN FF24GEN
                            Dim Genn = (From x In _dbCorrente.FF24gens
                                        Where x.CodErogante.Equals(Foglio.CodErogante) And x.Peri.Equals(Foglio.Peri & Format(Foglio.Foglio, "00"))
                                        Select x).Count

                            ' Pages that already have a header are skipped. This includes page 01,
                            ' which the lookup above found, so the first-page header is never
                            ' added twice.
                            If Genn = 0 Then
                                ' All header fields come from the first-page header, except the
                                ' period key and CoEn, which is left empty.
                                Dim GenApw As New SyriVio.Models.FF24gen With {
                                    .CodErogante = Foglio.CodErogante,
                                    .Peri = Foglio.Peri & Format(Foglio.Foglio, "00"),
                                    .Cods = Gen.Cods,
                                    .Azcr = Gen.Azcr,
                                    .Azdi = Gen.Azdi,
                                    .Azpr = Gen.Azpr,
                                    .Azco = Gen.Azco,
                                    .Azca = Gen.Azca,
                                    .DaVe = Gen.DaVe,
                                    .NuCc = Gen.NuCc,
                                    .CoUf = Gen.CoUf,
                                    .CoAt = Gen.CoAt,
                                    .CoEn = String.Empty,
                                    .Firm = Gen.Firm,
                                    .Casf = Gen.Casf,
                                    .Euro = Gen.Euro,
                                    .Idbanca = Gen.Idbanca
                                    }

                                _dbCorrente.FF24gens.Add(GenApw)
                            End If

                        Next

                        _dbCorrente.SaveChanges()

                    End If

                End If

            End Using

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CreaFogliGen")
        End Try

    End Sub
#End Region
End Class
