Imports Xunit

Public Class PulsantieraTests

    <Fact>
    Public Sub Configura_DisponeITastiESegnalaIlTastoPremuto()
        Using f As New Form()
            Dim p As New ucPulsantiera()
            f.Controls.Add(p)
            f.Show()
            ' Only slots 1 and 3 are configured. From the asserts below, 112 is the button width
            ' and 5 is the gap between buttons.
            p.Configura(New List(Of clsButtonProperty) From {
                New clsButtonProperty(1, "Conferma", ucPulsantiera.StatoBottone.Attivo, Nothing, "", ""),
                New clsButtonProperty(3, "Chiudi", ucPulsantiera.StatoBottone.Attivo, Nothing, "", "")}, 112, 5, 51)

            Dim premuto As Integer = 0
            AddHandler p.TastoPremuto, Sub(t) premuto = t

            ' Slot 2 gets no properties, so its button stays hidden while keeping its place in the
            ' row.
            Assert.True(p.Controls("cmd_1").Visible)
            Assert.False(p.Controls("cmd_2").Visible)
            Assert.Equal("Chiudi", p.Controls("cmd_3").Text)
            ' The left edge of slot 3 skips two slots: 2 × (112 + 5) = 234.
            Assert.Equal(234, p.Controls("cmd_3").Left)
            ' The toolbar is sized for four slots and three gaps, 448 + 15 = 463, whichever slots
            ' are in use.
            Assert.Equal(112 * 4 + 5 * 3, p.Width)

            ' TastoPremuto is expected to carry the slot number of the pressed button, 3 here.
            Premi(p.Controls("cmd_3"))
            Assert.Equal(3, premuto)
        End Using
    End Sub

End Class
