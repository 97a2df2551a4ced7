''' <summary>
''' Fills a combo with activity codes from the TTabEmensCodAtts table plus a "00 - Nessuno" choice,
''' and keeps a tooltip showing the combo's current text. Init must run to load the items, while the
''' properties pass font and binding settings through to the combo.
''' </summary>
Public Class ucListaCodAttUniEMENS

    Dim mConnstring As String


    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)

        ' Zero or less keeps the width set in the designer.
        If Larghezza > 0 Then
            Me.cmbCodAtt.Width = Larghezza
        End If

        mConnstring = ConnString
        Try
            Using Db As New EvmeLin.APWGENContext(ConnString)

                ' The first query makes one "00" item per table row, so an empty table yields no
                ' "Nessuno" choice at all; a row with Codice "05" gets C "05 - " plus its
                ' description, and everything sorts by C as text.
                CodAttTA = (From a In Db.TTabEmensCodAtts.AsEnumerable() _
                           Select Codice = "00", Descri = "", C = "00" & " - " & "Nessuno").Union(From a In Db.TTabEmensCodAtts Select Codice = a.Codice, Descri = a.Descri, C = a.Codice & " - " & a.Descri).OrderBy(Function(a) a.C).ToList

                cmbCodAtt.ItemsValueMember = "Codice"
                cmbCodAtt.ItemsDisplayMember = "C"
                cmbCodAtt.ItemsDataSource = CodAttTA
            End Using
            Me.C1SuperTooltip1.SetToolTip(Me.cmbCodAtt, Me.cmbCodAtt.Text)
        Catch ex As Exception
            ' A failure opening the context or reading rows ends up here and leaves the combo
            ' without items.
            MsgBox(ex.Message)
        End Try

    End Sub

    Dim CodAttTA

    Private Sub cmbCodAtt_TextChanged(sender As Object, e As EventArgs) Handles cmbCodAtt.TextChanged
        Me.C1SuperTooltip1.SetToolTip(Me.cmbCodAtt, sender.text)
    End Sub

    Public Property ImpostaFont As Font
        Get
            Return Me.cmbCodAtt.Font
        End Get
        Set(value As Font)
            Me.cmbCodAtt.Font = value
        End Set
    End Property

    Public Property DataSource As Object
        Get
            Return Me.cmbCodAtt.DataSource
        End Get
        Set(value As Object)
            Me.cmbCodAtt.DataSource = value
        End Set
    End Property

    Public Property DataMember As String
        Get
            Return Me.cmbCodAtt.DataMember
        End Get
        Set(value As String)
            Me.cmbCodAtt.DataMember = value
        End Set
    End Property

End Class
