/*
 * Writes an Album to a file as indented JSON using System.Text.Json, with property names as
 * declared, and replaces any existing file with that name.
 */
using System.Text.Json;
using LabelCopyParser.Core.Models;

public class JsonExporter : IJsonExporter
{
    public void Export(Album album, string fileName)
    {
        var options = new JsonSerializerOptions
        {
            WriteIndented = true
        };

        string json = JsonSerializer.Serialize(album, options);

        System.IO.File.WriteAllText(fileName, json);
    }
}
