/*
 * Album-level text fields. All of them are strings, duration and registration date included, and
 * none is initialised, so any field that is never set stays null.
 */
namespace LabelCopyParser.Core.Models
{
    public class AlbumMetadata
    {
        public string Artist { get; set; }
        public string Title { get; set; }
        public string CatalogNumber { get; set; }
        public string UPC { get; set; }
        public string Label { get; set; }
        public string Company { get; set; }
        public string Genre { get; set; }
        public string TotalDuration { get; set; }
        public string ProjectNumber { get; set; }
        public string RegistrationDate { get; set; }

    }
}
