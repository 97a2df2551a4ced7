Imports SyriVio
Imports SyriVio.Models
Imports MiriMex
Imports EvmeLin
Imports APWEntityEXT
Imports APWEntityARCH
Imports BrisaLia
Imports System.Runtime.CompilerServices
Imports Microsoft.EntityFrameworkCore
Imports FeniceUCCore.Utilità

Partial Public Module UniDM


#Region " DataAccess Spettacolo ENPALS "
    Public Sub CalcolaRigaSpett(DP As Integer, ByRef Numeratori As List(Of clsNumeratoriENPALS))
        Try
            ' Only a performance type with a value above zero is counted; at zero or below no
            ' branch entry is created or changed for it.
            If mGenDP.CercaElemento(DP).Valore > 0 Then
                Dim CoppiaNumeratore As clsNumeratoriENPALS
                Dim r As Integer

                ' Element 998 holds the branch code, so all five performance types for one branch
                ' add into the same entry.
                r = Numeratori.FindIndex(Function(x) x.CodFilialeENPALS.Equals(CInt(mGenDP.CercaElemento(998).Valore)))
                If r >= 0 Then
                    CoppiaNumeratore = Numeratori(r)
                Else
                    CoppiaNumeratore = New clsNumeratoriENPALS With {.CodFilialeENPALS = CInt(mGenDP.CercaElemento(998).Valore)}
                    ' Branch code 0 takes its Matricola and Sede from the first record in AE, so
                    ' AE must hold at least one record here.
                    If CoppiaNumeratore.CodFilialeENPALS = 0 Then
                        'inserisco Matricola e sede della delegazione
                        CoppiaNumeratore.Matricola = Nz(AE(0).Maen, "", True)
                        CoppiaNumeratore.Sede = Nz(AE(0).Csen, "", True)
                    Else
                        Using cn As New APWCORRENTEContext(Parametri.ConnStringLav)
                            ' The lookup is filtered by both the first record's CodErogante and
                            ' the branch code; with no match, Matricola and Sede stay unset.
                            Dim listaTAB As List(Of ZTabFiliali) = (From x In cn.ZTabFilialis Where x.CodErogante.Equals(AE(0).CodErogante) And x.Codice.Equals(CoppiaNumeratore.CodFilialeENPALS)).ToList
                            If listaTAB.Any Then
                                CoppiaNumeratore.Matricola = Nz(listaTAB(0).Maen, "", True)
                                CoppiaNumeratore.Sede = Nz(listaTAB(0).Csen, "", True)
                            End If
                        End Using
                    End If
                End If
                With mGenDP
                    Select Case DP
                        Case 573
                            'Rappresentazioni maschili BIG
                            'Ricavi della vendita dei biglietti
                            CoppiaNumeratore.Importo(0) += .CercaElemento(1139).Valore
                            'Bigliett venduti a prezzo della fascia A
                            CoppiaNumeratore.Importo(1) += .CercaElemento(585).Valore
                            'Bigliett venduti a prezzo della fascia B
                            CoppiaNumeratore.Importo(2) += .CercaElemento(1090).Valore
                            'Bigliett venduti a prezzo della fascia C
                            CoppiaNumeratore.Importo(3) += .CercaElemento(1091).Valore
                            'Bigliett venduti a prezzo della fascia D
                            CoppiaNumeratore.Importo(4) += .CercaElemento(1089).Valore
                        ' This type and the three below fill only the revenue and bands A to C;
                        ' band D (Importo(4)) comes only from type 573.
                        Case 576
                            'Rappresentazioni femminili BIG
                            'Ricavi della vendita dei biglietti
                            CoppiaNumeratore.Importo(0) += .CercaElemento(564).Valore
                            'Bigliett venduti a prezzo della fascia A
                            CoppiaNumeratore.Importo(1) += .CercaElemento(588).Valore
                            'Bigliett venduti a prezzo della fascia B
                            CoppiaNumeratore.Importo(2) += .CercaElemento(1092).Valore
                            'Bigliett venduti a prezzo della fascia C
                            CoppiaNumeratore.Importo(3) += .CercaElemento(1093).Valore
                        Case 577
                            'Rappresentazioni maschili PICCOLI
                            'Ricavi della vendita dei biglietti
                            CoppiaNumeratore.Importo(0) += .CercaElemento(565).Valore
                            'Bigliett venduti a prezzo della fascia A
                            CoppiaNumeratore.Importo(1) += .CercaElemento(589).Valore
                            'Bigliett venduti a prezzo della fascia B
                            CoppiaNumeratore.Importo(2) += .CercaElemento(1094).Valore
                            'Bigliett venduti a prezzo della fascia C
                            CoppiaNumeratore.Importo(3) += .CercaElemento(1095).Valore
                        Case 578
                            'Rappresentazioni femminili PICCOLO
                            'Ricavi della vendita dei biglietti
                            CoppiaNumeratore.Importo(0) += .CercaElemento(566).Valore
                            'Bigliett venduti a prezzo della fascia A
                            CoppiaNumeratore.Importo(1) += .CercaElemento(590).Valore
                            'Bigliett venduti a prezzo della fascia B
                            CoppiaNumeratore.Importo(2) += .CercaElemento(1096).Valore
                            'Bigliett venduti a prezzo della fascia C
                            CoppiaNumeratore.Importo(3) += .CercaElemento(1097).Valore
                        Case 579
                            'Lirica/operetta Balletto
                            'Ricavi della vendita dei biglietti
                            CoppiaNumeratore.Importo(0) += .CercaElemento(1142).Valore
                            'Bigliett venduti a prezzo della fascia A
                            CoppiaNumeratore.Importo(1) += .CercaElemento(591).Valore
                            'Bigliett venduti a prezzo della fascia B
                            CoppiaNumeratore.Importo(2) += .CercaElemento(837).Valore
                            'Bigliett venduti a prezzo della fascia C
                            CoppiaNumeratore.Importo(3) += .CercaElemento(838).Valore
                    End Select
                End With
                ' The updated entry goes back to its old index or is appended, so each branch code
                ' appears once in the list.
                If r >= 0 Then
                    Numeratori(r) = CoppiaNumeratore
                Else
                    Numeratori.Add(CoppiaNumeratore)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call catches its own errors, so a failure in one performance type still lets the later
    ''' ones run.
    ''' </summary>
    Private Sub IncrementaTotalizzatoriENPALS(ByRef Numeratori As List(Of clsNumeratoriENPALS))
        Try
            CalcolaRigaSpett(573, Numeratori)

            CalcolaRigaSpett(576, Numeratori)

            CalcolaRigaSpett(577, Numeratori)

            CalcolaRigaSpett(578, Numeratori)

            CalcolaRigaSpett(579, Numeratori)

        Catch ex As Exception

        End Try
    End Sub

    Sub StampaSpettacolo(CodErogante As Integer, Numeratori As List(Of clsNumeratoriENPALS))
        Dim ValoreTOT As Double
        Dim i As Integer, Listadati As List(Of Double)
        Dim cTmp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Try
            ' Rows are written in ascending branch code, one per branch entry.
            For Each JVoce In Numeratori.OrderBy(Function(x) x.CodFilialeENPALS)
                ValoreTOT = 0
                ' The total covers only the ticket counts at indices 1 to 4, not the revenue at 0;
                ' for example revenue 1500 with bands 10, 20, 5, 0 gives a total of 35.
                For i = 1 To 4
                    ValoreTOT += JVoce.Importo(i)
                Next
                ' Each row holds six values in a fixed order: revenue, bands A to D, then the
                ' ticket total.
                Listadati = New List(Of Double)
                Listadati.Add(JVoce.Importo(0))
                Listadati.Add(JVoce.Importo(1))
                Listadati.Add(JVoce.Importo(2))
                Listadati.Add(JVoce.Importo(3))
                Listadati.Add(JVoce.Importo(4))
                Listadati.Add(ValoreTOT)
                ' The branch code is passed as text in the second string list.
                cTmp.InserisciRecord(CodErogante, 0, 37, 0, New List(Of String) From {String.Empty},
                                      New List(Of String) From {JVoce.CodFilialeENPALS.ToString()}, Listadati, Nothing)
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region


    'STAMPA PVM
    Public Function StampaSalaIncisione(CodErogante As Integer) As Boolean
        Dim cTmp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Return False
    End Function


    Private Structure SParametri
        Dim ElencoErog As List(Of Integer)
        Dim ElencoPerc As List(Of Integer)
        Dim ConnStringLav As String
        Dim ConnStringGen As String
        Dim IDUtente As Integer
        Dim IncludiDMU As Boolean
        Dim APPEsterna As Boolean
    End Structure

End Module
