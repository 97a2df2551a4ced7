Imports System.Data.SqlClient
Imports System.IO
Imports TestSupport
Imports Xunit

Public Class ReportTests

    <Fact>
    Public Sub EsportaPDF_ScriveUnaPaginaPdfPerPaginaDelReport()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
        Using cn As New SqlConnection(cs)
            cn.Open()
            ' Rows left in this code range by an earlier run are removed first, so the range holds
            ' exactly the 80 rows inserted below, codes 700 to 779.
            Using cmd As New SqlCommand("DELETE FROM G_AnaErog WHERE CodErogante BETWEEN 700 AND 779", cn)
                cmd.ExecuteNonQuery()
            End Using
            ' Each row gets its own command with two parameters; the description is the code
            ' prefixed by a fixed word, so every row is distinct.
            For cod As Integer = 700 To 779
                Using cmd As New SqlCommand("INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (@c, @d)", cn)
                    cmd.Parameters.AddWithValue("@c", cod)
                    cmd.Parameters.AddWithValue("@d", "DITTA " & cod)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        ' A new folder named after a fresh GUID keeps the definition file and the exported PDF
        ' apart from those of any other run.
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "rep" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        Dim fileReport As String = Path.Combine(cartella, "Eroganti.flxr")
        ' The definition holds one report under the name the form is asked for, the same
        ' connection string and a Title parameter; its record source is only SELECT 1, since the
        ' form receives the real query as its third argument.
        File.WriteAllText(fileReport, "<Reports><Report><Name>rptEroganti</Name><DataSources><DataSource><ConnectionString>" & cs &
                          "</ConnectionString><RecordSource>SELECT 1</RecordSource></DataSource></DataSources>" &
                          "<Parameters><ReportParameter><Name>Title</Name></ReportParameter></Parameters></Report></Reports>")

        ' The form takes the report name, the definition file, one SQL text per data source, two
        ' date texts and a title; the PDF is written while the form is still alive, before Using
        ' disposes it.
        Using f As New frmVisualizzaReport("rptEroganti", fileReport, {"SELECT CodErogante, Debr FROM G_AnaErog WHERE CodErogante BETWEEN 700 AND 779"}, "01/01/2025", "31/01/2025", "Eroganti")
            f.EsportaPDF(Path.Combine(cartella, "Eroganti.pdf"))
        End Using

        ' Import mode opens the exported file only to read its pages; 80 rows are expected to fill
        ' exactly two.
        Using pdf = PdfSharpCore.Pdf.IO.PdfReader.Open(Path.Combine(cartella, "Eroganti.pdf"), PdfSharpCore.Pdf.IO.PdfDocumentOpenMode.Import)
            Assert.Equal(2, pdf.PageCount)
        End Using
    End Sub

End Class
