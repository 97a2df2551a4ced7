Imports System.Windows.Forms

Public Class frmPeriodi

    ''' <summary>
    ''' Only a value of 1 changes anything in Init, by hiding the semester group; any other value
    ''' leaves the form as designed.
    ''' </summary>
    Private mTipo As Integer
    ''' <summary>
    ''' These four fields are written only by the button handler and read in Init after ShowDialog
    ''' returns. If the window is closed without either button they keep earlier values, Nothing on
    ''' first use, and those go back to the caller.
    ''' </summary>
    Private mAnnoRiferimento As String
    Private mMeseRiferimento As String
    Private mSemestre As String
    Private mAnnoSemestre As String

    ''' <summary>
    ''' Works as a modal prompt: it fills the controls from the ByRef arguments, blocks in
    ''' ShowDialog, then writes the chosen texts back into the same arguments.
    ''' </summary>
    Public Sub Init(ByVal Tipo As Integer, ByRef MeseRiferimento As String, ByRef AnnoRiferimento As String, ByRef Semestre As String, ByRef AnnoSemestre As String, ByVal AbilitaTuttiPeriodi As Boolean)
        '-----------------------------------------------------------------------------------
        'PULSANTIERA
        With Pulsantiera
            .Init(New String() {"", "", "", "", "", ""},
                  New Byte() {4, 4, 8, 8, 8, 8, 8, 8, 8},
                  New System.Drawing.Image() {My.Resources.OK24, My.Resources.Cancel24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing},
                  New String() {"Conferma", "Annulla", "", "", "", "", "", "", ""},
                  New String() {"CONFERMA", "ANNULLA", "", "", "", "", "", "", ""}, 91, 0, 51)
            .Width = 182
        End With

        '-----------------------------------------------------------------------------------
        mTipo = Tipo
        '-----------------------------------------------------------------------------------
        PAnno.Items.Clear()
        SAnno.Items.Clear()
        '-----------------------------------------------------------------------------------
        For I = Year(Now) - 5 To Year(Now) + 5
            PAnno.Items.Add(I)
            SAnno.Items.Add(I)
        Next
        '-----------------------------------------------------------------------------------
        If MeseRiferimento <> "" Then PMese.Text = MeseRiferimento
        ' A year outside that list is still shown, because the combos accept free text.
        If AnnoRiferimento <> "" Then PAnno.Text = AnnoRiferimento
        If Semestre <> "" Then SMese.Text = Semestre
        If AnnoSemestre <> "" Then SAnno.Text = AnnoSemestre
        '-----------------------------------------------------------------------------------
        CheckBox1.Visible = AbilitaTuttiPeriodi
        ' The designer starts this box ticked, which disables month and year. Passing False here
        ' fires CheckedChanged and re-enables them. The tick itself is never returned to the
        ' caller.
        CheckBox1.Checked = AbilitaTuttiPeriodi
        '-----------------------------------------------------------------------------------
        Select Case mTipo
            Case 1
                ' With Tipo 1 the semester group is hidden, but its text is still returned on
                ' confirm.
                GBSemestre.Visible = False
        End Select
        '-----------------------------------------------------------------------------------
        ShowDialog()
        '-----------------------------------------------------------------------------------
        MeseRiferimento = mMeseRiferimento
        AnnoRiferimento = mAnnoRiferimento
        Semestre = mSemestre
        AnnoSemestre = mAnnoSemestre
    End Sub

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Try
            ' Tasto 1 and 2 match the first two buttons set up in Init. Any other value does
            ' nothing.
            Select Case Tasto
                Case 1  'Conferma
                    ' The texts are taken as typed, with no check that a month or year is valid.
                    mMeseRiferimento = PMese.Text
                    mAnnoRiferimento = PAnno.Text
                    mSemestre = SMese.Text
                    mAnnoSemestre = SAnno.Text
                    ' Closing ends the modal loop, letting Init continue past ShowDialog.
                    Close()
                Case 2  'Annulla
                    ' Cancel hands back empty strings, which the caller can tell apart from a
                    ' confirmed choice.
                    mMeseRiferimento = ""
                    mAnnoRiferimento = ""
                    mSemestre = ""
                    mAnnoSemestre = ""
                    Close()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message & " in Pulsantiera_TastoPremuto", vbExclamation)
        End Try
    End Sub
    '----------------------------------------------------------------------------
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Ticked means all periods, so month and year are locked; unticked unlocks them.
        PMese.Enabled = Not CheckBox1.Checked
        PAnno.Enabled = Not CheckBox1.Checked
    End Sub


End Class
