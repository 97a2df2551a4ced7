' Lets the user pick artists from a list and, optionally, a month range, then hands both back to
' the caller. Init sets up the button bar and the period panel, shows the form modally, and copies
' the results into its ByRef arguments after the form closes. Changing any of the radio buttons or
' the checkbox reloads the list through CaricaDati. CaricaDati also rebuilds the month combos when
' the period panel is visible. The confirm button stores the selected artists in
' m_ArtistiSelezionati, which Init reads once ShowDialog returns.
Imports System.Data.SqlClient

Public Class frmSelezioneArtisti
    'Parametri globali
   
    Private m_ArtistiSelezionati As String

    Private Sub CambioCheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBCF.CheckedChanged, RBCN.CheckedChanged, RBNA.CheckedChanged, chkTutti.CheckedChanged

        CaricaDati()
    End Sub

    ''' <summary>
    ''' Chooses one of six fill queries from two inputs: chkTutti picks the plain or "B" variant,
    ''' and the checked radio button picks the query. If no radio button is checked, the table is
    ''' not refilled.
    ''' </summary>
    Private Sub CaricaDati()

        If PanelPeriodo.Visible Then CaricaPeriodi()

        CantantiTA.Connection.ConnectionString = GlobUtente.ConStr
        If chkTutti.Checked Then
            If RBNA.Checked Then
                CantantiTA.FillListNA(DataSet1.Cantanti)
            ElseIf RBCN.Checked Then
                CantantiTA.FillListCN(DataSet1.Cantanti)
            ElseIf RBCF.Checked Then
                CantantiTA.FillListCF(DataSet1.Cantanti)
            End If
        Else
            If RBNA.Checked Then
                CantantiTA.FillListNAB(DataSet1.Cantanti)
            ElseIf RBCN.Checked Then
                CantantiTA.FillListCNB(DataSet1.Cantanti)
            ElseIf RBCF.Checked Then
                CantantiTA.FillListCFB(DataSet1.Cantanti)
            End If
        End If

    End Sub

    Public Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto

        Dim intIndex As Integer
        Select Case Tasto

            ' Builds the result from the ValueMember text of each selected row. For example,
            ' selected values A and B give 'A','B'.
            Case 1
                m_ArtistiSelezionati = ""
                For i = 0 To List1.SelectedIndices.Count - 1
                    intIndex = List1.SelectedIndices(i)
                    If Not m_ArtistiSelezionati = "" Then m_ArtistiSelezionati += ","
                    m_ArtistiSelezionati += "'" + List1.GetItemText(intIndex, List1.ValueMember) + "'"

                Next
                Close()
            Case 2
                ' The close button leaves an empty string, so the caller gets "" rather than the
                ' previous selection.
                m_ArtistiSelezionati = ""
                Close()
        End Select

    End Sub


    Public Sub Init(ByRef ArtistiSelezionati As String, Optional ByRef PeriodoDal As String = "", Optional ByRef PeriodoAl As String = "", Optional ByVal MostraSceltaPeriodo As Boolean = False)
        ' The button bar must be set up before ShowDialog, because the dialog blocks until the
        ' form closes.
        With Pulsantiera
            .Init(New String() {"", "", "", "", "", ""}, New Byte() {4, 4, 8, 8, 8, 8, 8, 8, 8},
                    New Image() {My.Resources.OK24, My.Resources.chiudi, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing},
                    New String() {"Conferma", "Chiudi", "", "", "", "", "", "", ""},
                    New String() {"CONFERMA", "CHIUDI", "", "", "", "", "", "", ""}, 91, 0, 51)
        End With
        PanelPeriodo.Visible = MostraSceltaPeriodo
        ShowDialog()

        ' These lines run only after the dialog closes. The period texts are read from the combos,
        ' so they are empty unless the panel was shown and a value was chosen.
        ArtistiSelezionati = m_ArtistiSelezionati
        PeriodoDal = cmbPeriodoDal.Text
        PeriodoAl = cmbPeriodoAl.Text
    End Sub

    Private Sub btnTutti_Click(sender As Object, e As EventArgs) Handles btnTutti.Click
        For i = 0 To List1.ListCount - 1
            List1.SetSelected(i, True)
        Next
    End Sub

    Private Sub btnNessuno_Click(sender As Object, e As EventArgs) Handles btnNessuno.Click
        For i = 0 To List1.ListCount - 1
            List1.SetSelected(i, False)
        Next

    End Sub

    Private Sub txtRicerca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRicerca.KeyDown
        Dim blnContinua As Boolean = False
        Dim lngIndice As Integer = 0

        Try
            If e.KeyValue = Keys.Enter Then
                ' InStr is 1-based, so the Substring takes the text before the first asterisk. For
                ' example, "ROS*" searches the prefix "ROS". Without an asterisk, the whole
                ' uppercased text must match exactly.
                If InStr(txtRicerca.Text, "*") > 0 Then
                    lngIndice = List1.FindString(txtRicerca.Text.ToUpper().Substring(0, InStr(txtRicerca.Text, "*") - 1), 0, "C")
                Else
                    lngIndice = List1.FindStringExact(txtRicerca.Text.ToUpper(), 0, "C")
                End If

                If lngIndice <> -1 Then
                    List1.SetSelected(lngIndice, True)
                    ' Scrolls the match to the top of the list. Earlier selections are kept, so
                    ' repeated searches add to the selection.
                    List1.TopIndex = lngIndice
                    blnContinua = True
                End If

                If Not blnContinua Then
                    MsgBox("Artista non trovato!", vbExclamation)
                End If


            End If
        Catch ex As Exception
            MsgBox("txtRicerca_KeyDown - " + ex.Message, vbExclamation)
        End Try

    End Sub

    Private Sub CaricaPeriodi()
        Dim cn As SqlConnection = Nothing
        Dim rs As SqlDataReader = Nothing
        Dim StrSql As String

        Dim PeriodoCorrente As Date
        Dim UltimoPeriodo As Date

        Try
            cn = New SqlConnection(GlobUtente.ConStr)
            cn.Open()
            Dim cmd = cn.CreateCommand
            StrSql = "SELECT MAX(Data) as MASSIMO, MIN(Data) as MINIMO From Brani"
            RenvoLin.UtilDatabase.EseguiSQLRS(StrSql, rs, cmd)
            rs.Read()
            If rs.HasRows Then
                ' If the table has no dates, both the minimum and the maximum fall back to fixed
                ' default dates.
                PeriodoCorrente = QUARETROUtility.Utilità.Nz(rs.Item("MINIMO"), "01/01/2013", True)
                UltimoPeriodo = QUARETROUtility.Utilità.Nz(rs.Item("MASSIMO"), "01/01/2020", True)
            End If
            rs.Close()
            rs = Nothing
            cn.Close()

            cmbPeriodoDal.Items.Clear()
            cmbPeriodoAl.Items.Clear()

            ' Adds one MM/yyyy entry per month from the minimum date to the maximum date. The
            ' do-while adds at least one month. For example, a minimum of 15/03 and a maximum of
            ' 10/05 give 03, 04 and 05, and the loop stops when the first of June exceeds the
            ' maximum.
            Do
                cmbPeriodoDal.Items.Add(Format(PeriodoCorrente.Month, "00") + "/" & PeriodoCorrente.Year)
                cmbPeriodoAl.Items.Add(Format(PeriodoCorrente.Month, "00") + "/" & PeriodoCorrente.Year)
                PeriodoCorrente = DateAdd(DateInterval.Month, 1, PeriodoCorrente)
            Loop While New Date(PeriodoCorrente.Year, PeriodoCorrente.Month, 1) <= UltimoPeriodo

        Catch ex As Exception
            MsgBox("CaricaPeriodi - " + ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' rs is set to Nothing after its normal close, so this line closes it again only when
            ' an exception skipped that step.
            If rs IsNot Nothing Then rs.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub
End Class
