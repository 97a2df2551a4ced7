Imports Xunit

Public Class MsgBoxTests

    <Fact>
    Public Sub Init_RestituisceIlTastoScelto()
        Using f As New frmMsgBox()
            ' Init returns only after a button is pressed, so the press is scheduled from Shown,
            ' which runs once the dialog is on screen and waiting.
            AddHandler f.Shown, Sub() Premi(f.Controls.Find("cmd_2", True)(0))
            ' With YesNo, the second button, cmd_2, is expected to answer No.
            Assert.Equal(MsgBoxResult.No, f.Init("Procedere?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Prova"))
            Assert.Equal(1, f.ApplicaATutti)
        End Using
    End Sub

    <Fact>
    Public Sub Init_OkAnnullaMostraOkEAnnulla()
        Using f As New frmMsgBox()
            Dim visibili As String = ""
            AddHandler f.Shown, Sub()
                                    ' Visibility is sampled while the dialog is showing. With
                                    ' OkCancel only buttons 3 and 5 may be visible, and pressing 5
                                    ' must answer Cancel.
                                    visibili = String.Join(",", From i In {1, 2, 3, 5} Where f.Controls.Find("cmd_" & i, True)(0).Visible Select CStr(i))
                                    Premi(f.Controls.Find("cmd_5", True)(0))
                                End Sub
            Assert.Equal(MsgBoxResult.Cancel, f.Init("Procedere?", MsgBoxStyle.OkCancel, "Prova"))
            Assert.Equal("3,5", visibili)
        End Using
    End Sub

End Class
