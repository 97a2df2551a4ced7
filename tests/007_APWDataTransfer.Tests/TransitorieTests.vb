Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports APWDataTransfer
Imports TestSupport
Imports Xunit

' 007 Transitorie through the SQL Server stand-in (db/APWCORRENTE): an employer copied to NNNARC99.jdt and
' restored from it. Transitorie reports errors in a modal message box, so each call runs on its own STA thread
' and a call that does not end in time fails the test.
Public Class TransitorieTests

    ''' <summary>
    ''' The code under test and every helper below use this one connection string to APWCORRENTE, so
    ''' the rows seeded with Esegui are the ones Transitorie copies and restores.
    ''' </summary>
    Private ReadOnly cs As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    ''' <summary>
    ''' Each statement gets a fresh connection and runs on its own, with no transaction, so every
    ''' seed, delete or update is committed before the next call.
    ''' </summary>
    Private Sub Esegui(ByVal sql As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, as ExecuteScalar gives it. The asserts convert
    ''' that value with CStr or CInt.
    ''' </summary>
    Private Function Leggi(ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Errore is written on the worker thread but read only after Join returns true, so it holds
    ''' what the action threw. Throwing it again here puts the failure on the test's own thread.
    ''' </summary>
    Private Shared Sub InFinestra(ByVal azione As Action(Of FeniceUCCore.frmAvanzamento))
        Dim errore As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    Dim f As New FeniceUCCore.frmAvanzamento
                                    ' The progress form is created and initialised on the worker
                                    ' thread, the same thread that will own any message box raised
                                    ' during the call.
                                    f.Init(Nothing, Nothing, 1, 6, 0, "Test", "")
                                    azione(f)
                                    ' Close is reached only if the action returns without
                                    ' throwing.
                                    f.Close()
                                Catch ex As Exception
                                    errore = ex
                                End Try
                            End Sub)
        ' Windows Forms and modal dialogs need a single-threaded apartment.
        t.SetApartmentState(ApartmentState.STA)
        ' As a background thread, a call stuck behind an unanswered box does not keep the process
        ' alive after the test fails.
        t.IsBackground = True
        t.Start()
        ' When the two minutes run out, the texts of every open form, message boxes included, are
        ' gathered so the failure shows what was left on screen.
        If Not t.Join(TimeSpan.FromMinutes(2)) Then
            Dim testi As String = ""
            For Each f As Form In Application.OpenForms
                testi &= TestiDi(f)
            Next
            Assert.True(False, "Transitorie non ha finito: " & testi)
        End If
        If errore IsNot Nothing Then Throw errore
    End Sub

    Private Shared Function TestiDi(ByVal c As Control) As String
        ' The walk is depth first: each control adds its Text and a " | " separator, then its
        ' children's texts.
        Dim r As String = c.Text & " | "
        ' Mono's message box draws its text: it is read from the form's field.
        Dim campo = c.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' campo is Nothing on controls without that field, so only the message box form adds its
        ' drawn text.
        If campo IsNot Nothing Then r &= CStr(campo.GetValue(c)) & " | "
        For Each figlio As Control In c.Controls
            r &= TestiDi(figlio)
        Next
        Return r
    End Function

    ' The copy writes 003ARC99.jdt; the restore deletes employer 3 and puts back every row the file holds,
    ' the daily sick-leave rows included, those of a case the file lacks as well.
    <Fact>
    Public Sub CopiaTransitoria_PoiRipristino_RestituisceLeStesseRighe()
        Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(AppDomain.CurrentDomain.BaseDirectory), "..", "..", "ZipFiles"))
        ' A fresh folder named by a GUID, so a file left by an earlier run cannot satisfy the
        ' File.Exists check.
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "tr007-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        Esegui("INSERT INTO A_Versione (Tipo, Versione) VALUES ('COR', '24.1')")
        Esegui("INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (3, 'ROSSI SRL')")
        Esegui("INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd) VALUES (3, 1, 'VERDI', 'LUCA')")
        Esegui("INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd) VALUES (3, 2, 'BIANCHI', 'ANNA')")
        Esegui("INSERT INTO Z_TabMalattia (CodErogante, IDPratica, CodDipendente, Ricalcola, ScaricoDati) VALUES (3, 1, 1, 0, 0)")
        ' Employer 3 starts with two employees and three daily rows: two for case 1 and one for
        ' case 2, which has no Z_TabMalattia row.
        Esegui("INSERT INTO Z_TabMalattiaGiornaliera (CodErogante, IDPratica, Data, CodDipendente) VALUES (3, 1, '2024-03-04', 1)")
        Esegui("INSERT INTO Z_TabMalattiaGiornaliera (CodErogante, IDPratica, Data, CodDipendente) VALUES (3, 1, '2024-03-05', 1)")
        Esegui("INSERT INTO Z_TabMalattiaGiornaliera (CodErogante, IDPratica, Data, CodDipendente) VALUES (3, 2, '2024-03-06', 2)")

        InFinestra(Sub(f) Call New Transitorie(1, 3, cs, cartella, False, "").CopiaTransitoria(f))
        Assert.True(File.Exists(Path.Combine(cartella, "003ARC99.jdt")))

        ' Three different changes are made after the copy: an employee removed, every daily row
        ' removed and the employer renamed. The asserts after the restore check that each one is
        ' undone.
        Esegui("DELETE FROM Z_AnaDP WHERE CodErogante = 3 AND CodDipendente = 2")
        Esegui("DELETE FROM Z_TabMalattiaGiornaliera WHERE CodErogante = 3")
        Esegui("UPDATE G_AnaErog SET Rags = 'ALTRA' WHERE CodErogante = 3")

        InFinestra(Sub(f) Call New Transitorie(1, 3, cs, cartella, False, "").RipristinoTransitoria(f, ""))

        Assert.Equal("ROSSI SRL", CStr(Leggi("SELECT Rags FROM G_AnaErog WHERE CodErogante = 3")))
        Assert.Equal(2, CInt(Leggi("SELECT COUNT(*) FROM Z_AnaDP WHERE CodErogante = 3")))
        ' The expected 3 is the two daily rows of case 1 plus the one of case 2.
        Assert.Equal(3, CInt(Leggi("SELECT COUNT(*) FROM Z_TabMalattiaGiornaliera WHERE CodErogante = 3")))
    End Sub

End Class
