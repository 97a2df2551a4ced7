Imports Xunit

Public Class MsgBoxTests

    <Fact>
    Public Sub Init_RestituisceIlTastoScelto()
        Using f As New frmMsgBox()
            AddHandler f.Shown, Sub() Premi(f.Controls.Find("cmd_2", True)(0))
            Assert.Equal(MsgBoxResult.No, f.Init("Procedere?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Prova"))
            Assert.Equal(1, f.ApplicaATutti)
        End Using
    End Sub

End Class
