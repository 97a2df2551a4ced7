Imports APWEntity.Gateway
Imports SyriVio.Models

Public Class cmbQualifiche
    Public Event SceltaEffettuata(ByVal Focused As Boolean)
    Private mCodQualifica As String
    Private QualificheTA

    Public Sub Init(CodErogante As Integer, ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbBox.Width = Larghezza
        ' On any failure the combo stays without items and the error message is shown.
        Try
            Using APWCORRENTE = New SyriVio.APWCORRENTEContext(ConnString)
                ' The constant "0 - Non specificata" row is made in memory from one record (EF Core 3.1
                ' can't translate a union of constants), so it appears once, and only when the payer has
                ' at least one qualification; otherwise the list is empty. ToList loads the rows before
                ' the context is disposed.
                QualificheTA = (From x In APWCORRENTE.ZTabQualifiches.Where(Function(q) q.CodErogante.Equals(CodErogante)).Take(1).AsEnumerable()
                                Select New With {.Codice = "0", .Descrizione = "Non specificata", .CD = "0 - Non specificata"}).Union(
                               (From x In APWCORRENTE.ZTabQualifiches
                                Where x.CodErogante.Equals(CodErogante)
                                Select New With {.Codice = x.Codice, .Descrizione = x.Descrizione,
                                                   .CD = x.Codice & " - " & x.Descrizione})).OrderBy(Function(a) a.CD).ToList
                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "CD"
                cmbBox.ItemsDataSource = QualificheTA
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmbQualifiche_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBox.SelectedIndexChanged
        mCodQualifica = cmbBox.SelectedValue
        ' Handlers receive whether the combo had focus when the selection changed.
        RaiseEvent SceltaEffettuata(sender.focused)
    End Sub
    Public Property CodQualifica As String
        Get
            Return mCodQualifica
        End Get
        Set(value As String)
            ' Only stores the code; the combo's selection is not changed.
            mCodQualifica = value
        End Set
    End Property

End Class

Public Class cmbQualificheProfessionali

    Private QualificheTA

    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbBox.Width = Larghezza
        Try
            Using APWGEN = New EvmeLin.APWGENContext(ConnString)
                ' Each constant row is made in memory from one matching record (EF Core 3.1 can't
                ' translate a union of constants). The blank and "0.0.0.0.0" entries therefore exist
                ' only if some record passes the DataInizio filter.
                QualificheTA = (From x In APWGEN.TTabQualificaProfessionales.Where(Function(q) q.DataInizio.Equals("02/04/2025")).Take(1).AsEnumerable()
                                Select New With {.Codice = "", .Descrizione = "", .CD = ""}).Union(
                               (From x In APWGEN.TTabQualificaProfessionales.Where(Function(q) q.DataInizio.Equals("02/04/2025")).Take(1).AsEnumerable()
                                Select New With {.Codice = "0.0.0.0.0", .Descrizione = "Codice non specificato", .CD = "0.0.0.0.0 - Codice non specificato"})).Union(
                               (From x In APWGEN.TTabQualificaProfessionales
                                Where x.DataInizio.Equals("02/04/2025")
                                Select New With {.Codice = x.Codice, .Descrizione = x.Descrizione,
                                                   .CD = x.Codice & " - " & x.Descrizione})).OrderBy(Function(a) a.CD).ToList
                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "CD"
                cmbBox.ItemsDataSource = QualificheTA
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

Public Class cmbSediINPS
    Private SediINPSTA

    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbBox.Width = Larghezza
        Try
            Using APWGEN = New EvmeLin.APWGENContext(ConnString)
                ' Sorted by Localita, not by the displayed text. The blank entry exists only when
                ' TSediInps has rows; it is made in memory from one of them (EF Core 3.1 can't
                ' translate a union of constants).
                SediINPSTA = (From a In APWGEN.TSediInps.Take(1).AsEnumerable()
                              Select New With {.CodiceSede = "", .Localita = "", .CL = ""}).Union(
                              (From a In APWGEN.TSediInps
                               Select New With {.CodiceSede = a.CodiceSede, .Localita = a.Localita,
                                                   .CL = a.CodiceSede & " - " & a.Localita})).OrderBy(Function(a) a.Localita).ToList
                cmbBox.ItemsValueMember = "CodiceSede"
                cmbBox.ItemsDisplayMember = "CL"
                cmbBox.ItemsDataSource = SediINPSTA
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
