Imports FastColoredTextBoxNS

Public Class ConfrontoVoci
#Disable Warning BC42105 ' Non è possibile che la funzione restituisca un valore poiché non tutti i percorsi di codice restituiscono un valore
#Disable Warning BC42105 ' Non è possibile che la funzione restituisca un valore poiché non tutti i percorsi di codice restituiscono un valore
#Disable Warning BC42105 ' Non è possibile che la funzione restituisca un valore poiché non tutti i percorsi di codice restituiscono un valore
    Private ErogSelect As Int32
#Disable Warning BC42105 ' Non è possibile che la funzione restituisca un valore poiché non tutti i percorsi di codice restituiscono un valore
    Private ErogConf As Int32
#Disable Warning BC42105 ' Non è possibile che la funzione restituisca un valore poiché non tutti i percorsi di codice restituiscono un valore
#Disable Warning BC42105 ' Non è possibile che la funzione restituisca un valore poiché non tutti i percorsi di codice restituiscono un valore
    Private VoceSelect As Int32
#Disable Warning BC42105 ' Non è possibile che la funzione restituisca un valore poiché non tutti i percorsi di codice restituiscono un valore
    Private VoceConf As Int32

    ''' <summary>
    ''' Both styles set only a background brush. The red one has alpha 100, so the text stays
    ''' readable.
    ''' </summary>
    Dim redStyle As New TextStyle(Nothing, New SolidBrush(Color.FromArgb(100, 255, 95, 95)), FontStyle.Regular)
    Dim greenStyle As New TextStyle(Nothing, Brushes.LightGreen, FontStyle.Regular)
    Private arraySelezionato As ArrayList

    ''' <summary>
    ''' Uses its own adapter with GlobConnString, because the designer adapter is not built until
    ''' InitializeComponent runs. Only the selected item is shown at first, without colours.
    ''' </summary>
    Public Sub New(ByVal selectedCovo As Int32, ByVal selectedCodE As Int32)

        Dim myAdapter As New Galrira.AppEroTableAdapters.Z_SCaRiTableAdapter()
        myAdapter.Connection.ConnectionString = GlobConnString

        ErogSelect = selectedCodE
        VoceSelect = selectedCovo

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Dim tabV As DataTable = myAdapter.GetDataBy11(ErogSelect, VoceSelect)
        arraySelezionato = db2txt.ConvertV(tabV)
        For i = 0 To arraySelezionato.Count - 1
            fctbSelezionata.AppendText(arraySelezionato.Item(i))
            fctbSelezionata.AppendText(vbCrLf)
        Next
    End Sub

    ''' <summary>
    ''' The compared pair comes first in the parameter list (EC, VC), then the selected pair (ES,
    ''' VS). The selected item is reloaded too, so the left box shows ES/VS and not the values
    ''' passed to the constructor.
    ''' </summary>
    Public Sub eseguiConfronto(ByVal EC As Int32, ByVal VC As Int32, ByVal ES As Int32, ByVal VS As Int32)
        ErogSelect = ES
        VoceSelect = VS
        ErogConf = EC
        VoceConf = VC

        If ErogSelect = ErogConf And VoceSelect = VoceConf Then
            MsgBox("Stai confrontando la stessa voce", MsgBoxStyle.Information)
        Else

            ' A zero item code is treated as "nothing selected", and no query is run.
            If VoceSelect = 0 Or VoceConf = 0 Then
                MsgBox("Seleziona due voci da confrontare", MsgBoxStyle.Information)
            Else
                ' This query uses the GlobEro connection, not GlobConnString as the constructor
                ' does.
                Z_SCaRiTableAdapter1.Connection = GlobEro
                Dim tabV As DataTable = Z_SCaRiTableAdapter1.GetDataBy11(ErogConf, VoceConf)
                Dim arrayConfrontato As ArrayList = db2txt.ConvertV(tabV)
                tabV = Z_SCaRiTableAdapter1.GetDataBy11(ErogSelect, VoceSelect)
                arraySelezionato.Clear()
                arraySelezionato = db2txt.ConvertV(tabV)

                mergeCode(arraySelezionato, arrayConfrontato)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lines up the two items in a single forward pass and keeps both boxes row-aligned: each
    ''' unmatched line gets an empty line in the other box. Example: selezionata A,B,C and
    ''' confrontata A,X,C give A|A, B(red)|blank, blank|X(green), C|C.
    ''' </summary>
    Private Sub mergeCode(ByVal selezionata As ArrayList, ByVal confrontata As ArrayList)
        Dim iSe, iCo, iTemp As Integer
        Dim cond As Boolean
        Dim cond_2 As Boolean
        iSe = 0
        iCo = 0
        iTemp = 0
        cond = True
        cond_2 = False
        fctbConfronto.Clear()
        fctbSelezionata.Clear()
        If selezionata.Count = 0 Then
            cond = False
            For k = 0 To confrontata.Count - 1
                fctbConfronto.AppendText(confrontata.Item(k), greenStyle)
                fctbConfronto.AppendText(vbCrLf)
                fctbSelezionata.AppendText(vbCrLf)
            Next
        End If
        Do While cond
            iTemp = 0
            cond_2 = False
            ' Once every confrontata line has been used, control moves to the Else branch, which
            ' marks all remaining selezionata lines in red.
            If iCo <= confrontata.Count - 1 Then                                                                'controlla di non aver riempito tutta la colonna di destra
                If selezionata.Item(iSe) = confrontata.Item(iCo) Then                                                'In questo if tratto le stringhe uguali
                    fctbSelezionata.AppendText(selezionata.Item(iSe))
                    fctbConfronto.AppendText(confrontata.Item(iCo))
                    fctbSelezionata.AppendText(vbCrLf)
                    fctbConfronto.AppendText(vbCrLf)
                    iSe = iSe + 1
                    iCo = iCo + 1
                Else
                    ' Searches forward only, from iCo. Confrontata lines before iCo are never
                    ' matched again, so a line that moved upward shows as red on one side and
                    ' green on the other.
                    iTemp = iCo
                    Do While iTemp <= confrontata.Count - 1 And cond_2 = False
                        If selezionata.Item(iSe) = confrontata.Item(iTemp) Then
                            cond_2 = True
                        Else
                            iTemp = iTemp + 1
                        End If
                    Loop
                    ' No later match, so this selected line is shown in red against an empty row.
                    If cond_2 = False Then                                                      'La stringa selezionata è stata eliminata o è una inserzione non uguale a nessune altre stringhe confrontate
                        fctbSelezionata.AppendText(selezionata.Item(iSe), redStyle)
                        fctbSelezionata.AppendText(vbCrLf)
                        fctbConfronto.AppendText(vbCrLf)
                    Else
                        ' Every confrontata line skipped to reach the match is shown in green
                        ' against an empty row, and then the matched pair is written on the same
                        ' row.
                        For k = iCo To iTemp - 1
                            fctbSelezionata.AppendText(vbCrLf)
                            fctbConfronto.AppendText(confrontata.Item(k), greenStyle)
                            fctbConfronto.AppendText(vbCrLf)
                        Next
                        iCo = iTemp
                        fctbConfronto.AppendText(confrontata.Item(iCo))
                        fctbSelezionata.AppendText(selezionata.Item(iSe))
                        fctbConfronto.AppendText(vbCrLf)
                        fctbSelezionata.AppendText(vbCrLf)
                        iCo = iCo + 1
                    End If
                    iSe = iSe + 1
                End If
                ' The loop ends here once selezionata is used up. Any confrontata lines that are
                ' left are shown in green.
                If iSe = selezionata.Count Then
                    cond = False
                    For k = iCo To confrontata.Count - 1
                        fctbConfronto.AppendText(confrontata.Item(k), greenStyle)
                        fctbConfronto.AppendText(vbCrLf)
                        fctbSelezionata.AppendText(vbCrLf)
                    Next
                End If
            Else 'tratto il caso in cui la colonna di destra è finita ma ho elementi in quella di sinistra
                ' iCo only grows by one past a valid index, so in this branch it always equals
                ' confrontata.Count. When confrontata is empty, every selected line is shown in
                ' red.
                If iCo = confrontata.Count Then
                    cond = False
                    For k = iSe To selezionata.Count - 1
                        fctbSelezionata.AppendText(selezionata.Item(k), redStyle)
                        fctbSelezionata.AppendText(vbCrLf)
                        fctbConfronto.AppendText(vbCrLf)
                    Next
                End If
            End If
        Loop
    End Sub
End Class

Module CaricamentoTabelle
    ''' <summary>
    ''' None of the loaders below assign these fields; they only return the result.
    ''' </summary>
    Public dp, tc, td, tsRi, tsDa, vm, am, campidp As Object(,)

    ''' <summary>
    ''' Like every loader in this module, this one shows the error in a message box and returns
    ''' Nothing on failure, so callers must check for Nothing.
    ''' </summary>
    Public Function CaricaVM(ByVal codE As Integer) As Object(,)
        Try
            'carico bene voce mercologica
            CaricaVM = Operation.ExtractionDB("SELECT CodErogante, Covo, Devo " & "FROM Z_SCaTe " & "Where CodErogante = " & codE)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - LoadDP")
            CaricaVM = Nothing
        End Try
    End Function

    Public Function CaricaTSda(ByVal codE As Integer) As Object(,)
        Try
            CaricaTSda = Operation.ExtractionDB("SELECT * " & "FROM Z_TabSerDati " & "Where CodErogante = " & codE)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - LoadTSda")
            CaricaTSda = Nothing
        End Try
    End Function

    Public Function CaricaTSri(ByVal codE As Integer) As Object(,)
        Try
            CaricaTSri = Operation.ExtractionDB("SELECT * " & "FROM Z_TabSerRiga " & "Where CodErogante = " & codE)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - LoadTSri")
            CaricaTSri = Nothing
        End Try
    End Function

    Public Function CaricaDP(ByVal codE As Integer) As Object(,)
        Try
            CaricaDP = Operation.ExtractionDB("SELECT * " & "FROM Z_CampiDP " & "Where CodErogante = " & codE)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - LoadDP")
            CaricaDP = Nothing
        End Try
    End Function

    Public Function CaricaCampiDP() As Object(,)
        Try
            ' This is the only loader that uses ExtractionDBGen and does not filter by
            ' CodErogante.
            CaricaCampiDP = Operation.ExtractionDBGen("SELECT * " & "FROM T_CampiDP ")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - CaricaCampiDP")
            CaricaCampiDP = Nothing
        End Try
    End Function

    Public Function CaricaTC(ByVal codE As Integer) As Object(,)
        Try
            CaricaTC = Operation.ExtractionDB("SELECT * " & "FROM Z_TabCatDes " & "Where CodErogante = " & codE)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - LoadTC")
            CaricaTC = Nothing
        End Try
    End Function


    Public Function CaricaTD(ByVal codE As Integer) As Object(,)
        Try
            CaricaTD = Operation.ExtractionDB("SELECT * " & "FROM Z_TabDate " & "Where CodErogante = " & codE)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - LoadTD")
            CaricaTD = Nothing
        End Try
    End Function

    Public Function caricaAM(ByVal CodE As Integer) As Object(,)
        Try
            caricaAM = Operation.ExtractionDB("SELECT * " & "FROM Z_AusMeseDes " & "Where CodErogante = " & CodE)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore in db2txt - LoadAM")
            caricaAM = Nothing
        End Try
    End Function

End Module
