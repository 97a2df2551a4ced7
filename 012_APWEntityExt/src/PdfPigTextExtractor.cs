/*
 * Reads a PDF's text with PdfPig, page by page in document order, adds a line break after each
 * page, returns the result as one string, and disposes the document afterwards.
 */
using System.Text;
using UglyToad.PdfPig;

public class PdfPigTextExtractor : IPdfTextExtractor
{
    public string Extract(string pdfFile)
    {
        var sb = new StringBuilder();
        using (PdfDocument document = PdfDocument.Open(pdfFile))
        {
            foreach (var page in document.GetPages())
            {
                sb.AppendLine(page.Text);
            }
        }
        return sb.ToString();
    }
}
