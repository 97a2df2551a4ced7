' A user control that fills the cmbQualifiche combo with the qualifications for one CodErogante
' and reports each selection change to its host. Init must run first: it loads the list, and it
' binds the value to Codice and the displayed text to C. The selection handler then copies the
' chosen code into mCodQualifica, which CodQualifica exposes. It also raises SceltaEffettuata.
Imports SyriVio
Imports SyriVio.Models

Public Class ucListaQualifiche

    Public Event SceltaEffettuata(ByVal Focused As Boolean)

    Private mConnstring As String
    Private mCodQualifica As String
    Private QualificheTA

    Public Sub Init(CodErogante As Integer, ConnString As String, Optional Larghezza As Integer = 0)

        If Larghezza > 0 Then cmbQualifiche.Width = Larghezza
        mConnstring = ConnString

        Try
            Using x As New SyriVio.APWCORRENTEContext(ConnString)
                ' Union merges identical placeholder rows into one "0 - Non specificata" entry,
                ' which exists only if CodErogante has at least one record. The sort on C is a
                ' string sort, so "10 - x" comes before "2 - y".
                QualificheTA = (From q In x.ZTabQualifiches.AsEnumerable()
                                Where q.CodErogante.Equals(CodErogante)
                                Select Codice = "0", Descrizione = "Non specificata", C = "0 - Non specificata").Union(
                               (From a In x.ZTabQualifiches
                                Where a.CodErogante.Equals(CodErogante)
                                Select Codice = a.Codice, Descrizione = a.Descrizione, C = String.Concat(a.Codice, " - ", a.Descrizione))).OrderBy(Function(a) a.C).ToList


                cmbQualifiche.ItemsValueMember = "Codice"
                cmbQualifiche.ItemsDisplayMember = "C"
                cmbQualifiche.ItemsDataSource = QualificheTA
            End Using
        Catch ex As Exception
            ' The error is rethrown unchanged, so the caller must handle load failures.
            Throw
        End Try
    End Sub

    Private Sub cmbQualifiche_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQualifiche.SelectedIndexChanged
        ' The stored code follows the combo's value member, Codice, of the newly selected row.
        mCodQualifica = cmbQualifiche.SelectedValue
        ' Focused is read late-bound from sender, so the host can tell a user pick from a
        ' programmatic change.
        RaiseEvent SceltaEffettuata(sender.focused)
    End Sub

    Public Property CodQualifica As String
        Get
            Return mCodQualifica
        End Get
        Set(value As String)
            ' Setting this only stores the code and does not move the combo's selection.
            mCodQualifica = value
        End Set
    End Property

    Public Property ImpostaFont() As Drawing.Font
        Get
            Return cmbQualifiche.Font
        End Get
        Set(ByVal value As Drawing.Font)
            cmbQualifiche.Font = value
        End Set
    End Property

    ''' <summary>
    ''' This forwards to the combo's DataSource, which is separate from the ItemsDataSource that
    ''' Init binds.
    ''' </summary>
    Public Property DataSource() As Object

        Get
            Return cmbQualifiche.DataSource
        End Get

        Set(Value As Object)
            cmbQualifiche.DataSource = Value
        End Set

    End Property

    Public Property DataMember() As String

        Get
            Return cmbQualifiche.DataMember
        End Get

        Set(Value As String)
            cmbQualifiche.DataMember = Value
        End Set

    End Property

    Property SelectedValue() As String
        Get
            Return cmbQualifiche.SelectedValue
        End Get
        Set(value As String)
            ' Exceptions from assigning the value are discarded, so a value the combo rejects
            ' leaves the selection as it was.
            Try
                cmbQualifiche.SelectedValue = value
            Catch ex As Exception

            End Try
        End Set
    End Property
End Class
