' Shows which other entries refer to the code given to the constructor, before that code is
' deleted. Load queries Z_SCaRi and fills one grid row for each match. If nothing matches, it
' shrinks the form to a plain confirmation. Otherwise it shows a warning with the list. The
' outcome goes into SistemaElaborazioneStart.ritornoEliminaDialog as "Si", "No", or the
' first-column text of a double-clicked grid row.
Imports System.Data.SqlClient
Public Class frmEliminaVoce
    ''' <summary>
    ''' Set only in the constructor, before Load reads it.
    ''' </summary>
    Private codVo As Int32
    Public Sub New(ByVal cv As Int32)
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Forms
        InitializeComponent()

        'Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
        codVo = cv
    End Sub
     
    Private Sub EliminaVoce_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sq1 As String
        Dim ds1(,) As Object
        Dim RowCount As Integer

        ' Matches rows of the same CodErogante whose CoVo is 1 to 9999, is not codVo itself and
        ' also exists in Z_SCaTe. A row matches when any of its three slot pairs (DePa/Dein,
        ' OpP1/OpI1, OpP2/OpI2) refers to codVo. For codVo 12, an RV or VM slot must hold '12',
        ' and a VP slot one of '12.0' to '12.5'.
        sq1 = "SELECT * FROM Z_SCaRi WHERE CodErogante = " & SistemaElaborazioneStart.CodE & _
        " AND CoVo >=1 AND Covo <=" & 9999 & " AND Covo <> " & codVo & _
        " AND CoVo = ANY (SELECT CoVo FROM Z_SCaTe WHERE CodErogante = " & SistemaElaborazioneStart.CodE & _
        ") AND ((DePa = 'RV' AND Dein = '" & codVo & "') OR (OpP1 = 'RV' AND OpI1 = '" & codVo & "') OR (OpP2 = 'RV' AND OpI2 = '" & codVo & "')" & _
    " OR (DePa = 'VM' AND Dein = '" & codVo & "') OR (OpP1 = 'VM' AND OpI1 = '" & codVo & "') OR (OpP2 = 'VM' AND OpI2 = '" & codVo & "')" & _
    " OR (DePa = 'VP' AND Dein = '" & codVo & ".0') OR (OpP1 = 'VP' AND OpI1 = '" & codVo & ".0') OR (OpP2 = 'VP' AND OpI2 = '" & codVo & ".0')" & _
    " OR (DePa = 'VP' AND Dein = '" & codVo & ".1') OR (OpP1 = 'VP' AND OpI1 = '" & codVo & ".1') OR (OpP2 = 'VP' AND OpI2 = '" & codVo & ".1')" & _
    " OR (DePa = 'VP' AND Dein = '" & codVo & ".2') OR (OpP1 = 'VP' AND OpI1 = '" & codVo & ".2') OR (OpP2 = 'VP' AND OpI2 = '" & codVo & ".2')" & _
    " OR (DePa = 'VP' AND Dein = '" & codVo & ".3') OR (OpP1 = 'VP' AND OpI1 = '" & codVo & ".3') OR (OpP2 = 'VP' AND OpI2 = '" & codVo & ".3')" & _
    " OR (DePa = 'VP' AND Dein = '" & codVo & ".4') OR (OpP1 = 'VP' AND OpI1 = '" & codVo & ".4') OR (OpP2 = 'VP' AND OpI2 = '" & codVo & ".4')" & _
    " OR (DePa = 'VP' AND Dein = '" & codVo & ".5') OR (OpP1 = 'VP' AND OpI1 = '" & codVo & ".5') OR (OpP2 = 'VP' AND OpI2 = '" & codVo & ".5'))"
            
        ds1 = Operation.ExtractionDB(sq1)
        ' RowCount is the last row index, so an empty result gives -1 and the loop is skipped.
        RowCount = ds1.GetLength(0) - 1
        For i As Integer = 0 To RowCount
            ' Grid row 0 is the header, so result row i is written to grid row i + 1.
            fgRiferimenti.Rows.Add()
            ' Each referring CoVo needs its own query for its Devo, and only the first cell of
            ' that result is used.
            sq1 = "SELECT Devo From Z_SCaTe WHERE CodErogante = " & SistemaElaborazioneStart.CodE & "AND Covo = " & CType(ds1(i, 1), Integer)
            ' Pads with leading zeros: CoVo 7 becomes "007", and column 2 of the result is padded
            ' to four digits the same way.
            fgRiferimenti(i + 1, 0) = Format(CType(ds1(i, 1), Integer), "000")
            fgRiferimenti(i + 1, 1) = Operation.ExtractionDB(sq1)(0, 0)
            fgRiferimenti(i + 1, 2) = Format(CType(ds1(i, 2), Integer), "0000")
            fgRiferimenti(i + 1, 3) = db2txt.ConvertR(ds1, i)
        Next

        ' A count of 1 means only the header row exists, so no references were found.
        If fgRiferimenti.Rows.Count = 1 Then
            Me.Size = New Size(419, 160)
            Me.MaximumSize = New Size(419, 160)
            Me.MinimumSize = New Size(419, 160)
            Label2.Visible = False
            Label4.Visible = False
            fgRiferimenti.Visible = False
            Exit Sub
        Else
            Label1.Visible = False

            PictureBox1.Image = My.Resources.warning
            Me.Size = New Size(767, 397)
            Me.MaximumSize = New Size(767, 397)
            Me.MinimumSize = New Size(767, 397)
        End If

    End Sub

    Private Sub btmSi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmSi.Click
        SistemaElaborazioneStart.ritornoEliminaDialog = "Si"
        Me.Close()
    End Sub
    Private Sub btmNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmNo.Click
        SistemaElaborazioneStart.ritornoEliminaDialog = "No"
        Me.Close()
    End Sub

    Private Sub fgRiferimenti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgRiferimenti.DoubleClick
        Dim rw As Integer
        ' Rows below 1 are ignored, so the header row cannot be picked.
        rw = fgRiferimenti.MouseRow
        If rw < 1 Then Exit Sub
        ' Returns the padded code text, such as "007", instead of "Si" or "No".
        SistemaElaborazioneStart.ritornoEliminaDialog = fgRiferimenti(rw, 0)
        Me.Close()
    End Sub


End Class
