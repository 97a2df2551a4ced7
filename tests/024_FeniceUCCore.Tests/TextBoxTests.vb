Imports Xunit

Public Class TextBoxTests

    Public Class Voce
        Public Property Nome As String = "Rossi"
    End Class

    <Fact>
    Public Sub DataSource_CampoSenzaLunghezzaTieneLaMaxLengthImpostata()
        Using f As New Form()
            Dim t As New ucTextBox()
            f.Controls.Add(t)
            f.Show()
            ' MaxLength and DataMember are set before DataSource, so binding runs with a MaxLength
            ' already in place.
            t.MaxLength = 10
            t.DataMember = "Nome"
            ' Voce.Nome is a plain String property with no length information, so the binding must
            ' leave the 10 unchanged.
            t.DataSource = New Voce()
            Assert.Equal(10, t.MaxLength)
        End Using
    End Sub

End Class
