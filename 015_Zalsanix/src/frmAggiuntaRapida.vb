''' <summary>
''' Lets the user type several tracks (code, title, recording date) into a grid and link them all at
''' once to the label copy whose code is passed to the constructor. New rows are prefilled with the
''' preferred code and the constructor's date. Each edit of the code column colours that cell by
''' pattern. AGGIUNGI runs controlloDati, which reduces those colours and the date column to one
''' severity, then asks for confirmation and calls Salva. Salva writes and links each row through a
''' frmAnaBrani instance. isrcInseritiYellow is filled by controlloDati and read by the button
''' handler for its log entry.
''' </summary>
Public Class frmAggiuntaRapida

    ''' <summary>
    ''' Stores the label copy code, which Salva uses for every link, and the default date, which
    ''' AfterAddRow puts into each new row.
    ''' </summary>
    Sub New(codLC As String, data As Date)
        InitializeComponent()

        codiceLC = codLC
        dataRegistrazione = data
    End Sub

    ''' <summary>
    ''' Index of the most recently added grid row, written only by AfterAddRow.
    ''' </summary>
    Private posizione As Integer = 0
    ''' <summary>
    ''' Created once in Load. controlloDati compares cell styles against these exact instances, so
    ''' AfterEdit must assign them rather than new styles with the same colours.
    ''' </summary>
    Private Yellow As C1.Win.C1FlexGrid.CellStyle
    Private Red As C1.Win.C1FlexGrid.CellStyle
    Private White As C1.Win.C1FlexGrid.CellStyle
    ''' <summary>
    ''' Space-separated codes of rows styled Yellow, rebuilt from empty on every controlloDati call.
    ''' </summary>
    Dim isrcInseritiYellow As String

    Dim codiceLC As String
    Dim dataRegistrazione As Date

    Private Sub frmAggiuntaRapida_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'pulsantiera sotto
            With UcPulsantiera1
                ' Only the first two slots get an image, tooltip and caption, matching keys 1 and
                ' 2 handled in TastoPremuto.
                .Init(New String() {"", "", "", "", "", ""}, _
                      New Byte() {4, 4, 8, 8, 8, 8, 8, 8, 8}, _
                      New Image() {My.Resources.add, My.Resources.chiudi, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, _
                      New String() {"Aggiungi i brani inseriti", "Chiudi", "", "", "", "", "", "", ""}, _
                      New String() {"AGGIUNGI", "CHIUDI", "", "", "", "", "", "", ""}, _
                      91, 0, 51)
            End With

            Label1.Text = "Inserisci nella seguente griglia i brani che vuoi legare alla LabelCopy" & vbCrLf & "I campi ISRC e la Data Registrazione sono campi obbligatori"
            fgrid.AllowAddNew = True
            ' Drops every row except header row 0, so the grid opens with no track rows besides
            ' the add-new row.
            fgrid.Rows.RemoveRange(1, fgrid.Rows.Count - 1)
            ''inserimento stili
            With fgrid
                Yellow = .Styles.Add("Yellow")
                Yellow.BackColor = Color.Yellow
                .SetCellStyle(0, 0, Yellow)
                Red = .Styles.Add("Red")
                Red.BackColor = Color.LightCoral
                .SetCellStyle(1, 0, Red)
                White = .Styles.Add("White")
                White.BackColor = Color.White
                .SetCellStyle(1, 0, White)
            End With
        Catch ex As Exception
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "frmAggiuntaRapida_Load - frmAggiuntaRapida - ", ex.Message, True)
        End Try
    End Sub

    Public Sub UcPulsantiera1_TastoPremuto(ByVal Tasto As Integer) Handles UcPulsantiera1.TastoPremuto
        Try
            Select Case Tasto
                Case 1 'AGGIUNGI
                    ' Red blocks saving outright, Yellow needs explicit consent about
                    ' non-preferred codes, and White only asks for a plain confirmation.
                    Select Case controlloDati()
                        Case "Red"
                            MsgBox("Attenzione! i dati inseriti contengono errori che ne impediscono la registrazione, correggere le caselle evidenziate in rosso o non completate e riprovare", MsgBoxStyle.Critical)
                        Case "Yellow"
                            Select Case MsgBox("Alcuni ISRC inseriti non contengono il codice dell'erogante predefinito: " & VarGlob.CodicePreferito & vbCrLf & "Procedere comunque con l'inserimento dei dati?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                                Case MsgBoxResult.Yes
                                    ' Salva shows and logs its own errors without rethrowing; after
                                    ' one the form stays open with its rows.
                                    If Not Salva() Then Exit Sub
                                    ' Logged only after a successful Salva, so the list names
                                    ' codes that were actually saved.
                                    mdlEventi.RegistraEvento(2100, "", "", "", "Utilizzo ISRC non predefinito", "I seguenti brani hanno un ISRC non conforme all'erogante predefinito: " & vbCrLf & isrcInseritiYellow, False)
                                    Me.Close()
                                Case MsgBoxResult.No
                            End Select

                        Case "White"
                            Select Case MsgBox("Procedere con l'inserimento dei dati?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                                Case MsgBoxResult.Yes
                                    If Not Salva() Then Exit Sub
                                    Me.Close()
                                Case MsgBoxResult.No
                            End Select
                    End Select
                Case 2 'CHIUDI
                    Call Esci()
            End Select
        Catch ex As Exception
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "UcPulsantiera1_TastoPremuto - frmAggiuntaRapida - ", ex.Message, True)
        End Try
    End Sub

    Private Function Salva() As Boolean
        Dim app As New frmAnaBrani
        Dim isrc As String = ""
        Dim dataRegistraz As Date = Nothing
        Dim titoloBrano As String = ""
        Try
            ' Skips header row 0 and the last row, which with AllowAddNew is the empty new-row
            ' template. For example, three typed tracks give Count 5, so i runs from 1 to 3.
            For i As Integer = 1 To fgrid.Rows.Count - 2
                isrc = fgrid.Rows(i).Item(1)
                titoloBrano = Convert.ToString(fgrid.Rows(i).Item(2))
                ' The cell is converted implicitly to Date. A value that cannot convert throws
                ' into the Catch below, and rows saved before it stay saved.
                dataRegistraz = fgrid.Rows(i).Item(3)
                ' Each track is first written, then linked to codiceLC by its code, so the link
                ' refers to a record saved just before.
                app.Salva(isrc, dataRegistraz, titoloBrano, False)
                app.salva_link(isrc, codiceLC)
            Next
            ' Set only once every row has been written. On an exception the function keeps its
            ' default False.
            Salva = True
        Catch ex As Exception
            MsgBox("Salva - frmAggiuntaRapida - " & ex.Message, MsgBoxStyle.Critical)
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Salva - frmAggiuntaRapida - ", ex.Message, True)
        Finally
            ' Disposes the helper form whether or not saving succeeded.
            app.Dispose()
        End Try
    End Function

    Private Function controlloDati() As String
        Dim valoreRitorno As String = ""
        isrcInseritiYellow = ""
        Try

            ' First pass keeps the worst style seen, ranked Red > Yellow > White. For example,
            ' rows White, Yellow, White give "Yellow"; White, Yellow, Red give "Red".
            For i As Integer = 1 To fgrid.Rows.Count - 2
                ' Only code cells edited at least once carry one of these three styles. Unedited
                ' rows count as Red, and with no rows the function returns "",
                ' which matches no case in TastoPremuto.
                If fgrid.GetCellStyle(i, 1) Is Nothing OrElse fgrid.GetCellStyle(i, 1).Equals(Red) Then
                    If valoreRitorno = "" Or valoreRitorno = "White" Or valoreRitorno = "Yellow" Then
                        valoreRitorno = "Red"
                    End If
                ElseIf fgrid.GetCellStyle(i, 1).Equals(Yellow) Then
                    isrcInseritiYellow &= fgrid.Rows(i).Item(1) & " "
                    If valoreRitorno = "" Or valoreRitorno = "White" Then
                        valoreRitorno = "Yellow"
                    End If
                ElseIf fgrid.GetCellStyle(i, 1).Equals(White) Then
                    If valoreRitorno = "" Then
                        valoreRitorno = "White"
                    End If
                End If
            Next

            ' Second pass raises the result to Red for any row whose date cell is empty, whatever
            ' the code colours were.
            For i = 1 To fgrid.Rows.Count - 2
                If IsNothing(fgrid.Rows.Item(i).Item(3)) Then
                    If valoreRitorno = "" Or valoreRitorno = "White" Or valoreRitorno = "Yellow" Then
                        valoreRitorno = "Red"
                    End If
                End If
            Next

        Catch ex As Exception
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "controlloDati - frmAggiuntaRapida - ", ex.Message, True)
        End Try

        ' If an exception stops either pass, the severity reached so far is returned.
        Return valoreRitorno
    End Function

    Private Sub Esci()
        Me.Close()
    End Sub

    Private Sub fgrid_AfterAddRow(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgrid.AfterAddRow
        Try
            posizione = e.Row
            ' Prefills the code column with the preferred code and the date column with the
            ' constructor's date, so the user only completes or overrides them.
            fgrid.Rows(posizione).Item(1) = VarGlob.CodicePreferito
            fgrid.Rows(posizione).Item(3) = dataRegistrazione
        Catch ex As Exception
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "fgrid_AfterAddRow - frmAggiuntaRapida - ", ex.Message, True)
        End Try

    End Sub

    Private Sub fgrid_AfterEdit(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgrid.AfterEdit
        Try
            ' Only the code column is validated here. Dates are checked later, in controlloDati.
            If e.Col = 1 Then
                ' The first pattern is White, the fixed prefix plus seven digits. Otherwise five
                ' uppercase letters or digits plus seven digits is Yellow, and anything else,
                ' lowercase included, is Red. An empty cell is Red as well.
                If System.Text.RegularExpressions.Regex.IsMatch(Convert.ToString(fgrid.Rows(e.Row).Item(1)), "^ITUM7[0-9]{7}$") Then
                    fgrid.SetCellStyle(e.Row, 1, White)
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(Convert.ToString(fgrid.Rows(e.Row).Item(1)), "^([A-Z]|[0-9]){5}[0-9]{7}$") Then
                    fgrid.SetCellStyle(e.Row, 1, Yellow)
                Else
                    fgrid.SetCellStyle(e.Row, 1, Red)
                End If
            End If
        Catch ex As Exception
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "fgrid_AfterEdit - frmAggiuntaRapida - ", ex.Message, True)
        End Try
    End Sub
End Class
