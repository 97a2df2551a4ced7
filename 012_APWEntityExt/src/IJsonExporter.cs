/*
 * Contract for writing an Album out under a given file name.
 */
using LabelCopyParser.Core.Models;

public interface IJsonExporter
{
    void Export(Album album, string fileName);
}
