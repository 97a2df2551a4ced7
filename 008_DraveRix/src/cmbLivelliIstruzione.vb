' Fills the education-level combo from CoLivellostudios, with an empty entry first. The level id
' is bound as the value and "id - description" as the text.
Imports EvmeLin.Models
Imports EvmeLin

Public Class cmbLivelliIstruzione

    ''' <summary>
    ''' Tabella dei livelli di istruzione
    ''' </summary>
    Private LivelliIstruzioneTA

    Public Sub Init(ConnString As String,
                    Optional Larghezza As Integer = 0)

        If Larghezza > 0 Then cmbBox.Width = Larghezza
        Try
            Using dbGen As New APWGENContext(ConnString)
                ' Ids go through CStr so that both projections share one row shape. Ordering is on
                ' that text, so level 10 ("10 - ...") sorts before level 2 ("2 - ...").
                LivelliIstruzioneTA = (From a In dbGen.CoLivellostudios.AsEnumerable()
                                       Select IdLivello = "", DesLivello = "", C = ""
                             ).Union(
                           From a In dbGen.CoLivellostudios
                             Select IdLivello = CStr(a.Idlivello), DesLivello = a.DesLivello, C = CStr(a.Idlivello) & " - " & a.DesLivello
                             ).OrderBy(Function(a) a.C).ToList

                cmbBox.ItemsValueMember = "IdLivello"
                cmbBox.ItemsDisplayMember = "C"
                cmbBox.ItemsDataSource = LivelliIstruzioneTA

            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
