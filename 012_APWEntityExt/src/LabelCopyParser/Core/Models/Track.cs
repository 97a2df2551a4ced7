/*
 * One track of an album: number, title, duration, ISRC and language, plus six credit lists. The
 * lists start empty, so names can be added without null checks, and every text field, duration
 * included, is a string.
 */
using System.Collections.Generic;

namespace LabelCopyParser.Core.Models
{
    public class Track
    {
        public int Number { get; set; }
        public string Title { get; set; }
        public string Duration { get; set; }
        public string ISRC { get; set; }
        public string Language { get; set; }

        public List<string> Artists { get; set; } = new List<string>();
        public List<string> LyricsBy { get; set; } = new List<string>();
        public List<string> WrittenBy { get; set; } = new List<string>();
        public List<string> MusicBy { get; set; } = new List<string>();
        public List<string> Producers { get; set; } = new List<string>();
        public List<string> Vocals { get; set; } = new List<string>();
    }
}
