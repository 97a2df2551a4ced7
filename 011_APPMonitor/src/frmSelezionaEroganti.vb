' A modal dialog lets the user pick items in Cnt_Selezione1 and, in mode 1, also a billing filter
' and a date range. Each init overload stores its arguments in the fields, sets the mode and calls
' ShowDialog. The ByRef arguments are written back only after the dialog closes. The fields must
' be set before ShowDialog, because the Load handler reads them.
Imports System.Windows.Forms
Public Class frmSelezionaEroganti

    ''' <summary>
    ''' Mode 1 or 2, set by whichever init overload is called; Load and btnEsegui_Click branch on
    ''' it.
    ''' </summary>
    Dim m_tipoFinestra As Integer
    Dim m_periodoDa As String
    Dim m_periodoA As String
    ''' <summary>
    ''' Holds 0 when chkFatturato is checked, 1 when chkNonFatturato is checked, and 2 when neither
    ''' is checked.
    ''' </summary>
    Dim m_fatturato As Integer
    Dim m_elencoerog As String
    Dim m_riepilogogenerale As Boolean
    Dim m_aliquotaIVA As String

    Public Sub init(ByRef elencoerog As String, ByRef fatturato As Integer, ByRef periodoDa As String, ByRef periodoA As String, ByRef RiepilogoGenerale As Boolean, ByRef AliquotaIVA As String)
        m_periodoDa = periodoDa
        m_periodoA = periodoA
        m_fatturato = fatturato
        m_elencoerog = elencoerog
        m_tipoFinestra = 1
        m_riepilogogenerale = RiepilogoGenerale
        ' ShowDialog blocks until Close, so the copies below see the fields as either button left
        ' them.
        Me.ShowDialog()
        periodoDa = m_periodoDa
        periodoA = m_periodoA
        fatturato = m_fatturato
        elencoerog = m_elencoerog
        RiepilogoGenerale = m_riepilogogenerale
        ' Only btnEsegui_Click assigns m_aliquotaIVA, so after cancel this receives the field's
        ' earlier value.
        AliquotaIVA = m_aliquotaIVA
    End Sub
    Public Sub init(ByRef elencoerog As String)
        m_elencoerog = elencoerog
        ' Mode 2 hides the period and billing groups, and only the list is returned.
        m_tipoFinestra = 2
        Me.ShowDialog()
        elencoerog = m_elencoerog
    End Sub

    Private Sub btnEsegui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsegui.Click
        'ritorno i valori di selezione

        Try

            Select Case m_tipoFinestra
                Case 1
                    If chkFatturato.Checked Then
                        m_fatturato = 0
                    ElseIf chkNonFatturato.Checked Then
                        m_fatturato = 1
                    Else
                        m_fatturato = 2
                    End If
                    ' A date is taken only if the text parses, and only its first ten characters
                    ' are kept.
                    If IsDate(dateFiltroDa.Text) Then m_periodoDa = dateFiltroDa.Text.Substring(0, 10)
                    If IsDate(dateFiltroA.Text) Then m_periodoA = dateFiltroA.Text.Substring(0, 10)
                Case 2
            End Select

            ' This runs for both modes.
            m_elencoerog = Cnt_Selezione1.ElencoErogV
            m_riepilogogenerale = chkRiepilogoGenerale.Checked
            m_aliquotaIVA = txtAliquotaIVA.Text
            Me.Close()


        Catch ex As Exception
            ' An exception skips Me.Close, so the dialog stays open for another try.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub



    Private Sub frmFiltriReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'carica l'elenco degli eroganti
        Cnt_Selezione1.Init(1, 0, False, G_ConstVar.connectionString.Replace("APWGEN", "APWCORRENTE"), "", "", False, m_elencoerog, "", False, SelectionMode.MultiExtended, SelectionMode.MultiExtended, G_ConstVar.Utente.IDutente, True, "")

        Select Case m_tipoFinestra
            Case 1
                'visualizza pannello
                Me.Size = New Size(644, 517)
                ' Equal minimum and maximum sizes stop the user from resizing the dialog.
                Me.MaximumSize = New Size(644, 517)
                Me.MinimumSize = New Size(644, 517)
                Me.grpFatturato.Visible = True
                Me.grpPeriodo.Visible = True
                btnEsegui.Text = "Genera Report"

            Case 2
                'visualizza pannello
                Me.Size = New Size(359, 517)
                Me.MaximumSize = New Size(359, 517)
                Me.MinimumSize = New Size(359, 517)
                Me.grpFatturato.Visible = False
                Me.grpPeriodo.Visible = False
                btnEsegui.Text = "Esporta su Fatture in Cloud"
        End Select
    End Sub

    Private Sub bntAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntAnnulla.Click
        ' The caller receives an empty list on cancel, while the other ByRef values come back as
        ' passed.
        m_elencoerog = ""
        Me.Close()
    End Sub

    Private Sub chkFatturato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFatturato.CheckedChanged
        If chkFatturato.Checked = True Then
            ' The two boxes exclude each other but can both be unchecked.
            chkNonFatturato.Checked = False
        End If
    End Sub

    Private Sub chkNonFatturato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNonFatturato.CheckedChanged
        If chkNonFatturato.Checked = True Then
            chkFatturato.Checked = False
        End If
    End Sub

End Class
