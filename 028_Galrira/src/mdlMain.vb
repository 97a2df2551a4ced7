Module mdlMain
    <STAThread()> _
    Public Sub Main()
        Dim i As SistemaElaborazione

        i = SistemaElaborazione
        ' Any exception from init or the dialog is shown to the user, and the program ends.
        Try
            i.init()
            i.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
End Module
