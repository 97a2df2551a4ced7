''' <summary>
''' Records a new sale reading (quantity and reference period) for one label copy code or, when
''' opened from the track card, for one track's ISRC, and then closes itself. The constructor fixes
''' the code in a read-only box and keeps the registration date, and the Load handler then fills the
''' label copy table filtered by that code. Pressing the first button runs campiCompletati and, if
''' it passes, sends the row to one of two table adapters chosen by the form argument. Any exception
''' is logged through RegistraEvento rather than rethrown.
''' </summary>
Public Class frmStoricoBrani

    ''' <summary>
    ''' Caller tag compared with "form_Brani" to pick both the caption and the target table on
    ''' insert.
    ''' </summary>
    Private form As String

    ''' <summary>
    ''' Lower bound for the period end date checked in campiCompletati.
    ''' </summary>
    Private dataReg As Date

    ''' <param name="form">"form_Brani" from the track card: campo is then the track's ISRC, whose own sale is stored.</param>
    Public Sub New(ByVal campo As String, ByVal dataR As Date, Optional ByVal form As String = "")
        Try


            ' Chiamata richiesta da Progettazione Windows Form.
            InitializeComponent()

            Pulsantiera.Init(New String() {"", "", "", "", "", ""}, _
                             New Byte() {4, 4, 8, 8, 8, 8, 8, 8, 8}, _
                             New System.Drawing.Image() {My.Resources.Add, My.Resources.chiudi, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, _
                             New String() {"Inserisce la rilevazione", "Chiudi", "", "", "", "", "", "", ""}, _
                             New String() {"INSERISCI", "CHIUDI", "", "", "", "", "", "", ""}, _
                             91, 0, 51)


            ' txtLC sits at the same position as txtISRC, so the first row now shows the label
            ' copy code (from the track card, the track's ISRC).
            txtISRC.Visible = False
            txtLC.Visible = True

            ' Me is required because the parameter has the same name and would otherwise shadow
            ' the field.
            Me.form = form
            Label1.Text = If(form = "form_Brani", "ISRC", "Cod. Label Copy")
            txtLC.Text = campo
            ' The code comes only from the caller, so the user cannot change it.
            txtLC.Enabled = False

            cmbCodLC.Visible = False
            Label6.Visible = False

            dataReg = dataR

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "NEW - frmStoricoBrani", ex.Message, True)
        End Try
    End Sub

    Public Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto

        Try
            Select Case Tasto
                Case 1
                    If campiCompletati() Then

                        Dim ta As New Zalsanix.DataSet2TableAdapters.StoricoBraniTableAdapter
                        ta.Connection.ConnectionString = GlobUtente.ConStr
                        ' From the track card the row goes through the DataSet1 adapter with an
                        ' extra trailing Nothing argument; otherwise it goes through the DataSet2
                        ' adapter's InsertRiv.
                        If form = "form_Brani" Then
                            Dim taBrano As New Zalsanix.DataSet1TableAdapters.StoricoBraniTableAdapter
                            taBrano.Connection.ConnectionString = GlobUtente.ConStr
                            taBrano.Insert1(txtLC.Text, Now.Date, CInt(txtQuantita.Text), CDate(PeriodoDAL.Text), CDate(PeriodoAL.Text), Nothing)
                        Else
                            ta.InsertRiv(txtLC.Text, Now.Date, CInt(txtQuantita.Text), CDate(PeriodoDAL.Text), CDate(PeriodoAL.Text))
                        End If

                        ' The form closes only after a successful insert; a failed validation
                        ' leaves it open for correction.
                        Esci()

                    Else
                        MsgBox("Attenzione, è necessario inserire correttamente tutti i campi", MsgBoxStyle.Exclamation)
                    End If

                Case 2
                    Esci()
            End Select

        Catch ex As Exception
            MsgBox("Attenzione, inserire un periodo di riferimento valido.", MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Pulsantiera_TastoPremuto - frmStoricoBrani", ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Each check runs only while every earlier one has passed, so the CDate calls further down see
    ''' text that IsDate has already accepted.
    ''' </summary>
    Private Function campiCompletati() As Boolean

        Dim result As Boolean = True

        Try

            If txtLC.Text = "" Then
                result = False
            End If

            If result = True Then
                If (txtQuantita.Text = "" Or Not IsNumeric(txtQuantita.Text)) Then
                    result = False
                End If
            End If

            If result = True Then
                If (PeriodoDAL.Text = "" Or Not IsDate(PeriodoDAL.Text)) Then
                    result = False
                End If
            End If

            If result = True Then
                If (PeriodoAL.Text = "" Or Not IsDate(PeriodoAL.Text)) Then
                    result = False
                End If
            End If

            If result = True Then
                ' Rejects an end date earlier than the registration day, comparing year, then
                ' month, then day; with dataReg 15/03/2020, an end of 10/03/2020 fails and
                ' 15/03/2020 passes.
                If (CDate(PeriodoAL.Text).Year = dataReg.Year And CDate(PeriodoAL.Text).Month = dataReg.Month And CDate(PeriodoAL.Text).Day < dataReg.Day) Or (CDate(PeriodoAL.Text).Year = dataReg.Year And CDate(PeriodoAL.Text).Month < dataReg.Month) Or CDate(PeriodoAL.Text).Year < dataReg.Year Then
                    result = False
                End If
            End If

            If result = True Then
                ' The start must fall in an earlier month than the end, so a period within a
                ' single month is refused: 01/01/2021–31/01/2021 fails, 01/12/2020–31/01/2021
                ' passes.
                If (CDate(PeriodoDAL.Text).Year = CDate(PeriodoAL.Text).Year And CDate(PeriodoDAL.Text).Month >= CDate(PeriodoAL.Text).Month) Or CDate(PeriodoDAL.Text).Year > CDate(PeriodoAL.Text).Year Then
                    result = False
                End If
            End If


        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "campiCompletati - frmStoricoBrani", ex.Message, True)
            ' A failure during checking counts as invalid input instead of letting the insert go
            ' ahead.
            result = False
        End Try

        Return result

    End Function


    Public Sub Esci()

        Me.Close()

    End Sub

    Private Sub frmStoricoBrani_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            DataInserimento.Value = Now.Date

            Me.LabelCopy1TableAdapter.Connection.ConnectionString = GlobUtente.ConStr
            ' Load runs after the constructor, so txtLC already holds the caller's code used as
            ' the filter.
            Me.LabelCopy1TableAdapter.Fill_1filtro_Brani(Me.DataSet1.LabelCopy1, txtLC.Text)

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "frmStoricoBrani_Load - frmStoricoBrani", ex.Message, True)
        End Try
    End Sub
End Class
