// Stand-in for PDFBox's org.pdfbox.util.PDFMergerUtility (IKVM build) as 005 (ClsMergePDF) and 019 (clsMergePDF)
// call it: sources are added by file name, mergeDocuments writes all their pages, in order, to the destination
// file. Done with PdfSharpCore.
using System.Collections.Generic;
using PdfSharpCore.Pdf;
using PdfSharpCore.Pdf.IO;

namespace org.pdfbox.util
{
    public class PDFMergerUtility
    {
        readonly List<string> sources = new List<string>();
        string destination;

        public void setDestinationFileName(string fileName) { destination = fileName; }
        public string getDestinationFileName() => destination;
        public void addSource(string fileName) { sources.Add(fileName); }

        public void mergeDocuments()
        {
            using (var output = new PdfDocument())
            {
                foreach (var src in sources)
                    using (var input = PdfReader.Open(src, PdfDocumentOpenMode.Import))
                        for (int i = 0; i < input.PageCount; i++) output.AddPage(input.Pages[i]);
                output.Save(destination);
            }
        }
    }
}
