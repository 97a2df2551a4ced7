/*
 * Root of a parsed album: one metadata block and a track list, both created empty so neither is
 * null on a new instance.
 */
using System.Collections.Generic;

namespace LabelCopyParser.Core.Models
{
    public class Album
    {
        public AlbumMetadata Metadata { get; set; } = new AlbumMetadata();
        public List<Track> Tracks { get; set; } = new List<Track>();
    }
}
