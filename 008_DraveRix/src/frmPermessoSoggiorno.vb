Imports EvmeLin.Models

''' <summary>
''' Choice of the reason for the residence permit (CO_PERMESSO_SOGGIORNO) from the employee form's
''' "Scelta Motivo": Init shows the list with the current code selected and returns the chosen code, or
''' an empty string when the window is closed without confirming.
''' </summary>
Public Class frmPermessoSoggiorno
    Inherits FeniceUCCore.frmGriglia

    Private Const TastoConferma As Integer = 1
    Private m_Codice As String = String.Empty
    Private m_ConnStringGen As String
    Private m_Scelta As String = String.Empty

    Public Function Init(ByVal Codice As String, ByVal ConnStringGen As String) As String
        m_Codice = Codice
        m_ConnStringGen = ConnStringGen
        Me.Text = "Motivo del permesso di soggiorno"
        Me.ShowDialog()
        Return m_Scelta
    End Function

    Private Sub CaricaDati() Handles MyBase.ECaricaDati
        Using ctx As New APWGENContext(m_ConnStringGen)
            Grid.DataSource = (From x In ctx.CoPermessoSoggiornos Order By x.IdPermessoSoggiorno
                               Select New With {Key .Codice = x.IdPermessoSoggiorno, Key .Descrizione = x.TipoPermessoSoggiorno}).ToList
        End Using
        For r As Integer = Grid.Rows.Fixed To Grid.Rows.Count - 1
            If CStr(Grid(r, 1)) = m_Codice Then Grid.Row = r
        Next
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles MyBase.ETastoPremuto
        If Tasto = TastoConferma Then
            If Grid.Row >= Grid.Rows.Fixed Then m_Scelta = CStr(Grid(Grid.Row, 1))
            allowClose = True
            Close()
        End If
    End Sub

End Class
