' Builds per-group debt summaries for one dispensing code and ordering key from the current user's
' temporary print rows, writing each summary through a temporary-print helper and accumulating the
' module-level GlobDebito. Two passes run in sequence inside one context. The first reads level-1
' "0" rows grouped by Tmp002, Tmp003, Tmp004 and Tmp005, summing N05 to N08. The second reads
' model 18, level-1 "D" rows grouped by Tmp001 and Tmp002, summing N01 and N02. If neither query
' matches, nothing is written and GlobDebito stays 0.
#Region "Option and Imports"
Option Explicit On
Imports ClosedXML.Excel
Imports FeniceUCCore.Utilità
Imports System.Windows.Forms
Imports System.Data.Common
Imports SyriVio
Imports EvmeLin
Imports EvmeLin.Models
Imports EvmeLin.UDF.NT
Imports System.Drawing
#End Region

#Disable Warning CA1401 ' I membri P/invoke non devono essere visibili
Partial Public Module UniDM
#Enable Warning CA1401 ' I membri P/invoke non devono essere visibili
#Region "Dichiarazioni"
#End Region
#Region "Stampa Debito Errogatori"
    Private Sub StampaDebito(ByVal CodErogante As Integer, ByVal Ordinamento As String)
        ' Every summary record from both passes goes through this helper, bound to the general
        ' connection and the current user.
        Dim SdAppoggio As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Try
            ' Reset so the shared total holds only this call's sums.
            GlobDebito = 0
            Dim Debito, DebitoEsente, DebitoOmeopatici, DebitoEsenteOmeo As Double
            Dim Tots As Single = 0
            Dim TotsEsente As Single = 0
            Using CtxGen As New APWGENContext(Parametri.ConnStringGen)
                ' Both Livello3 values "1" and "2" are taken, so their rows merge into the same
                ' groups. ToList loads them before grouping.
                Dim Rows As List(Of WTmpStampa) = (From d In CtxGen.WTmpStampas
                                                 Where d.Idutente.Equals(Parametri.IDUtente) And
                                                 d.CodErogante.Equals(CodErogante) And
                                                 d.Livello1.Equals("0") And
                                                 d.Livello2.Equals(Ordinamento) And
                                                 (d.Livello3.Equals("1") Or
                                                  d.Livello3.Equals("2"))
                                                 Select d).ToList
                If Rows.Any Then
                    ' The nested GroupBy calls yield one innermost group per distinct
                    ' Tmp002/Tmp003/Tmp004/Tmp005 combination, and each group becomes one record.
                    For Each ReadRow0 In Rows.GroupBy(Function(x) x.Tmp002)
                        For Each ReadRow00 In ReadRow0.GroupBy(Function(x) x.Tmp003)
                            For Each ReadRow000 In ReadRow00.GroupBy(Function(x) x.Tmp004)  'Cognome/Denom
                                For Each ReadRowQuadroC In ReadRow000.GroupBy(Function(x) x.Tmp005)
                                    ' Set only when the first pass produces at least one group.
                                    ' The second pass never sets it.
                                    FlagStampa(0) = True
                                    ' Reset the sums for each group so no amounts carry over from
                                    ' the previous combination.
                                    Debito = 0
                                    DebitoEsente = 0
                                    DebitoOmeopatici = 0
                                    DebitoEsenteOmeo = 0
                                    For Each Row In ReadRowQuadroC
                                        ' Nz with 0 counts missing amounts as zero instead of
                                        ' failing the sum.
                                        Debito += Nz(Row.N05, 0, True)
                                        DebitoEsente += Nz(Row.N06, 0, True)
                                        DebitoOmeopatici += Nz(Row.N07, 0, True)
                                        DebitoEsenteOmeo += Nz(Row.N08, 0, True)
                                    Next
                                    ' Only the fourth sum, from N08, feeds GlobDebito.
                                    GlobDebito += DebitoEsenteOmeo
                                    Tots += Debito
                                    ' For example, N06 values 1000 and 250 give 1250, stored as
                                    ' 12.5.
                                    TotsEsente += DebitoEsente / 100
                                    ' Seven strings: a label of Tmp003, Tmp004 and Tmp005 joined
                                    ' by spaces, so "A B C", then five empty slots, then Tmp002.
                                    Dim Aus As List(Of String) = {String.Format("{0} {1} {2}", Nz(ReadRowQuadroC(0).Tmp003, "", True), Nz(ReadRowQuadroC(0).Tmp004, "", True), Nz(ReadRowQuadroC(0).Tmp005, "", True)), String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, CStr(Nz(ReadRowQuadroC(0).Tmp002, "", True))}.ToList
                                    ' Six numbers: 0, row count, exempt sum/100, Debito,
                                    ' DebitoOmeopatici, DebitoEsenteOmeo. For example, three rows
                                    ' with N05 10, 20 and 30 give count 3 and Debito 60.
                                    Dim Num As List(Of Double) = {0, ReadRowQuadroC.Count, DebitoEsente / 100, Debito, DebitoOmeopatici, DebitoEsenteOmeo}.ToList
                                    'Totali Paziente
                                    SdAppoggio.InserisciRecord(CodErogante, 0, 99, 4, {String.Empty, Ordinamento}.ToList, Aus, Num, {False}.ToList)
                                Next
                            Next
                        Next
                    Next
                End If
                ' Narrower than the first query: it also requires Modello 18 and Livello1 "D".
                Dim RowsCAP As List(Of WTmpStampa) = (From d In CtxGen.WTmpStampas
                                                       Where d.Idutente.Equals(Parametri.IDUtente) And
                                                       d.CodErogante.Equals(CodErogante) And
                                                       d.Modello.Equals(18) And
                                                       d.Livello1.Equals("D") And
                                                       d.Livello2.Equals(Ordinamento) And
                                                       (d.Livello3.Equals("1") Or
                                                        d.Livello3.Equals("2"))
                                                       Select d).ToList
                If RowsCAP.Any Then
                    ' Groups by Tmp001 and then Tmp002, so one record is written per distinct
                    ' pair.
                    For Each ReadRow0 In RowsCAP.GroupBy(Function(x) x.Tmp001)
                        For Each ReadRowQuadroC In ReadRow0.GroupBy(Function(x) x.Tmp002)
                            ' Debito and DebitoEsente are not touched here, which is why Num
                            ' carries zeros in positions 2 and 3.
                            DebitoOmeopatici = 0
                            DebitoEsenteOmeo = 0
                            For Each Row In ReadRowQuadroC
                                DebitoOmeopatici += Nz(Row.N01, 0, True)
                                ' N02 plays the role N08 had in the first pass and is added to
                                ' GlobDebito below.
                                DebitoEsenteOmeo += Nz(Row.N02, 0, True)
                            Next
                            GlobDebito += DebitoEsenteOmeo
                            ' The label is Tmp001 alone, with Tmp002 again in the last slot.
                            Dim Aus As List(Of String) = {CStr(Nz(ReadRowQuadroC(0).Tmp001, "", True)), String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, CStr(Nz(ReadRowQuadroC(0).Tmp002, "", True))}.ToList
                            Dim Num As List(Of Double) = {0, ReadRowQuadroC.Count, 0, 0, DebitoOmeopatici, DebitoEsenteOmeo}.ToList
                            'Totali Paziente
                            SdAppoggio.InserisciRecord(CodErogante, 0, 99, 4, {String.Empty, Ordinamento}.ToList, Aus, Num, {False}.ToList)
                        Next
                    Next
                End If
            End Using
        Catch ex As Exception
            ' Rethrows with the original stack. The Using block has already disposed the context.
            Throw

        End Try
    End Sub
#End Region
End Module
#Enable Warning BC42105 ' Il valore restituito della funzione non è utilizzabile per una funzione priva di ritorno
#Enable Warning BC42105 ' Il valore restituito della funzione non è utilizzabile per una funzione priva di ritorno
#Enable Warning BC42105 ' Il valore restituito della funzione non è utilizzabile per una funzione priva di ritorno
#Enable Warning BC42105 ' Il valore restituito della funzione non è utilizzabile per una funzione priva di ritorno
