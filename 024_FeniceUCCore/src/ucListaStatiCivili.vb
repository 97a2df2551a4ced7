' Fills a combo with one entry per row of TTabStatoCiviles plus a "0 - Nessuno" entry, read
' through an APWGENContext, and forwards font and binding settings to that combo. Init must run
' before the combo has items. If the load fails, the error message is shown in a box.
Imports EvmeLin
Imports EvmeLin.Models
Public Class ucListaStatiCivili
    Public Event SceltaEffettuata(Focused As Boolean)
    Dim mConnstring As String
    Dim StatiCiviliTA As Object
    ''' <summary>
    ''' Carica la lista degli Stati Civili
    ''' </summary>
    ''' <param name="ConnString">Connectionstring</param>
    ''' <param name="Larghezza">Larghezza controllo</param>
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        ' A width of 0 or less keeps the current width.
        If Larghezza > 0 Then cmbStatiCivili.Width = Larghezza
        mConnstring = ConnString
        Try
            Using dbGen As APWGENContext = New APWGENContext(ConnString)
                ' The first Select yields one identical "0 - Nessuno" entry per row. Union merges
                ' them into one, so an empty table gives an empty list. Sorting is on the text C,
                ' so "10 - X" comes before "2 - Y".
                StatiCiviliTA = dbGen.TTabStatoCiviles.AsEnumerable().Select(Function(a) New With {Key .Codice = "0", Key .Descrizione = "", Key .C = "0 - Nessuno"}) _
                                                .Union(dbGen.TTabStatoCiviles.Select(Function(a) New With {Key .Codice = CStr(a.Codice), Key .Descrizione = a.Descrizione, Key .C = CStr(a.Codice) & " - " & a.Descrizione})).OrderBy(Function(a) a.C).ToList

                ' Items show as "code - description" and take Codice as their value.
                cmbStatiCivili.ItemsValueMember = "Codice"
                cmbStatiCivili.ItemsDisplayMember = "C"
                cmbStatiCivili.ItemsDataSource = StatiCiviliTA
            End Using
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Stati Civili", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Public Property ImpostaFont As Font
        Set
            cmbStatiCivili.Font = Value
        End Set
        Get
            ImpostaFont = cmbStatiCivili.Font
        End Get
    End Property


    ''' <summary>
    ''' Forwards to the combo's own DataSource, which is separate from the ItemsDataSource list
    ''' filled in Init.
    ''' </summary>
    Public Property DataSource As Object
        Set
            cmbStatiCivili.DataSource = Value
        End Set
        Get
            DataSource = cmbStatiCivili.DataSource
        End Get
    End Property

    Public Property DataMember As String
        Set
            cmbStatiCivili.DataMember = Value
        End Set
        Get
            DataMember = cmbStatiCivili.DataMember
        End Get
    End Property

End Class
