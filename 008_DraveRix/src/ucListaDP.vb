' Shows a grid of DP identifiers and descriptions for one erogante code, and reports the clicked
' or double-clicked row through events. Init stores the code and both connection strings, then
' loads the grid. The click handlers and the two properties all read the current RowSel.
Imports EvmeLin
Public Class ucListaDP

  Public mCodErogante As Integer
  Public mConnString As String
  Public mConnStringGEN As String

  Public Sub Init(CodErogante As Integer, ConnString As String, ConnStringGEN As String)
    mCodErogante = CodErogante
    mConnString = ConnString
    mConnStringGEN = ConnStringGEN


    CaricaDati()

  End Sub

  Private Sub CaricaDati()

    Grid1.Clear()

    Try
      Dim ListaCampiDP As ClsCampiDP
      ListaCampiDP = New ClsCampiDP(mCodErogante, mConnString, mConnStringGEN)

      ' Entries with an empty Campo are skipped, and rows are ordered by IDDP.
      For Each Elem In ListaCampiDP.ListaDP.Where(Function(x) Not x.Campo.Equals(String.Empty)).OrderBy(Function(x) x.IDDP)
        ' The leading tab leaves column 0 empty, so IDDP lands in column 1 and Deco in column 2,
        ' the columns read back below; for example, IDDP 7 with Deco Peso gives the cells blank,
        ' 7, Peso.
        Dim Campi As String = vbTab & Elem.IDDP & vbTab & Elem.Deco
        Grid1.AddItem(Campi)
      Next

      ListaCampiDP = Nothing

      Grid1.AutoSizeCols()
    Catch expA As Exception
      ' A failure is reported rather than raised, so the grid keeps whatever rows were added
      ' before it.
      APWUtility.Utilità.StampaErr(0, expA.Message.ToString & " in CaricaDati of ucListaDP", "", "")
    End Try

  End Sub

  Private Sub Grid1_DoubleClick(sender As Object, e As EventArgs) Handles Grid1.DoubleClick
    Dim DP As String
    Dim descrizione As String

    DP = Grid1(Grid1.RowSel, 1)
    descrizione = Grid1(Grid1.RowSel, 2)

    RaiseEvent DoppioClick(DP, descrizione)
  End Sub
  Private Sub Grid1_SingleClick(sender As Object, e As EventArgs) Handles Grid1.Click
    Dim DP As String
    Dim descrizione As String

    DP = Grid1(Grid1.RowSel, 1)
    descrizione = Grid1(Grid1.RowSel, 2)

    RaiseEvent SingleClick(DP, descrizione)
  End Sub
  Public ReadOnly Property DPSelezionato As String
    Get
      DPSelezionato = Grid1(Grid1.RowSel, 1)
    End Get
  End Property
  Public ReadOnly Property DescrizioneSelezionata As String
    Get
      DescrizioneSelezionata = Grid1(Grid1.RowSel, 2)
    End Get
  End Property

  Public Event DoppioClick(DP As String, Descrizione As String)
  Public Event SingleClick(DP As String, Descrizione As String)

End Class
