using System.Text.RegularExpressions;
using LabelCopyParser.Core.Models;

/// <summary>
/// Builds an album from plain label-copy text by locating fixed labels such as "Artist:" and
/// "Title:" and matching track lines.
/// </summary>
public class UniversalLabelCopyParser : ILabelCopyParser
{
    public Album Parse(string text, string DataRegistrazione)
    {
        var album = new Album();

        // Each field is the text between its label and the next label, so the labels must appear
        // in this order in the text.
        album.Metadata.Artist = GetField(text, "Artist:", "Title:");
        album.Metadata.Title = GetField(text, "Title:", "Catalog Number:");
        album.Metadata.CatalogNumber = GetField(text, "Catalog Number:", "UPC");
        // The registration date is copied from the caller as given, never read from the text.
        album.Metadata.RegistrationDate = DataRegistrazione;

        album.Tracks = ParseTracks(text);

        return album;
    }

    /// <summary>
    /// Returns the trimmed text between the first fieldStart and the next fieldEnd after it;
    /// returns "" when either label is missing.
    /// </summary>
    private static string GetField(string text, string fieldStart, string fieldEnd)
    {
        // Trova la posizione del campo iniziale
        int startIndex = text.IndexOf(fieldStart);
        if (startIndex < 0) return "";

        // Muovi l'indice di partenza oltre il campo iniziale
        startIndex += fieldStart.Length;

        // Trova la posizione del campo che segue, che indica la fine del valore
        int endIndex = text.IndexOf(fieldEnd, startIndex);
        // The end label is searched only after the start label, so an earlier occurrence of it is
        // ignored.
        if (endIndex < 0) return "";

        // Estrarre la porzione di testo tra i due campi
        string artist = text.Substring(startIndex, endIndex - startIndex).Trim();

        return artist;
    }

    /// <summary>
    /// Each track needs a number, a dot, a title, a duration shaped like 0:MM:SS and a later
    /// "ISRC:"; a track missing any of these is skipped.
    /// </summary>
    private List<Track> ParseTracks(string text)
    {
        var tracks = new List<Track>();

        // Singleline lets the gap cross line breaks, so the ISRC may sit on a later line than the
        // duration; the lazy match stops at the nearest ISRC and never crosses another track line.
        var pattern = new Regex(
            @"(\d+)\.\s+((?:(?!0:\d{2}:\d{2}).)*?)\s+(0:\d{2}:\d{2})(?:(?!\d+\.\s+[^\r\n]*?\s0:\d{2}:\d{2}).)*?ISRC:\s*([A-Z0-9]+)",
            RegexOptions.Singleline);

        var matches = pattern.Matches(text);

        foreach (Match m in matches)
        {
            var track = new Track
            {
                Number = int.Parse(m.Groups[1].Value),
                Title = m.Groups[2].Value.Trim(),
                Duration = NormalizeDuration(m.Groups[3].Value),
                ISRC = m.Groups[4].Value.Trim()
            };
            tracks.Add(track);
        }

        return tracks;
    }

    // Un piccolo helper per normalizzare la durata in formato uniforme
    private string NormalizeDuration(string duration)
    {
        // Esempio: "0:02:34" diventa "00:02:34"
        return duration.StartsWith("0:") ? "0" + duration : duration;
    }
}
