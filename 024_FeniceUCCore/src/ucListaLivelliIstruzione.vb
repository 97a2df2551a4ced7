' Fills a combo with education levels read through an EvmeLin.APWGENContext, and passes font and
' data-binding settings through to that combo. Init must run first: it sizes the combo, opens a
' context for the given connection string and binds the item list. The context is closed once the
' list has been built.
Imports EvmeLin
Imports EvmeLin.Models
Imports APWEN = EvmeLin
Public Class ucListaLivelliIstruzione

    Public Event SceltaEffettuata(ByVal Focused As Boolean)
    Dim mConnstring As String
    Dim LivelliIstruzioneTA As Object
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)


        ' A width of zero or less keeps the combo's current width.
        If Larghezza > 0 Then
            cmbLivelliIstruzione.Width = Larghezza
        End If
        mConnstring = ConnString

        Try
            Using _ctx As New EvmeLin.APWGENContext(ConnString)
                ' The blank rows come from projecting each table row, so they appear only when the
                ' table has rows. Ordering by C puts the empty label first and compares labels as
                ' text, so "10 - X" sorts before "2 - X".
                LivelliIstruzioneTA = (From a In _ctx.CoLivellostudios.AsEnumerable() Select IdLivello = "", DesLivello = "", C = "").Union(From a In _ctx.CoLivellostudios Select IdLivello = CStr(a.Idlivello), DesLivello = CStr(a.DesLivello), C = CStr(a.Idlivello) & " - " & CStr(a.DesLivello)).OrderBy(Function(a) a.C).ToList()
                cmbLivelliIstruzione.ItemsValueMember = "IdLivello"
                cmbLivelliIstruzione.ItemsDisplayMember = "C"
                cmbLivelliIstruzione.ItemsDataSource = LivelliIstruzioneTA
            End Using

        Catch ex As Exception

            ' The error is shown to the user and not rethrown, which leaves the combo with no
            ' items.
            MsgBox(ex.Message)

        End Try

    End Sub

    Public Property ImpostaFont As Font
        Get
            Return cmbLivelliIstruzione.Font

        End Get
        Set(value As Font)
            cmbLivelliIstruzione.Font = value

        End Set
    End Property
    ''' <summary>
    ''' Binds the combo's own DataSource, which is separate from the ItemsDataSource list set by
    ''' Init.
    ''' </summary>
    Public Property DataSource As Object
        Get
            Return cmbLivelliIstruzione.DataSource

        End Get
        Set(value As Object)
            cmbLivelliIstruzione.DataSource = value
        End Set
    End Property

    Public Property DataMember As String
        Get
            Return cmbLivelliIstruzione.DataMember

        End Get
        Set(value As String)
            cmbLivelliIstruzione.DataMember = value
        End Set
    End Property


End Class
