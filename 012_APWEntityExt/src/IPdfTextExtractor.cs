/// <summary>
/// Contract that returns the text extracted from the PDF file at a given path.
/// </summary>
public interface IPdfTextExtractor
{
    string Extract(string pdfFile);
}
