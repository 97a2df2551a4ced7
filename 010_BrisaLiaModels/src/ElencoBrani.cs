/*
 * Maps the _ElencoBrani table as a keyless EF Core entity: rows can be queried, but SaveChanges
 * never tracks, updates or deletes them. Each upper-case, underscored column name is bound to a
 * PascalCase property, and every column is nullable.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
[Table("_ElencoBrani")]
public class ElencoBrani
{
    [Column("UPC")]
    [StringLength(255)]
    public string? Upc { get; set; }

    [Column("RELEASE_ID")]
    [StringLength(255)]
    public string? ReleaseId { get; set; }

    [Column("PACKAGE_INDICATOR")]
    [StringLength(255)]
    public string? PackageIndicator { get; set; }

    /// <summary>
    /// With no StringLength, this column has no length limit; on SQL Server that is nvarchar(max).
    /// ReleaseArtist, ResourceTitle and ResourceArtist are the same.
    /// </summary>
    [Column("RELEASE_TITLE")]
    public string? ReleaseTitle { get; set; }

    [Column("CATALOG")]
    [StringLength(255)]
    public string? Catalog { get; set; }

    [Column("RELEASE_ARTIST")]
    public string? ReleaseArtist { get; set; }

    [Column("CHILD_UPC")]
    [StringLength(255)]
    public string? ChildUpc { get; set; }

    [Column("CHILD_RELEASE_ID")]
    [StringLength(255)]
    public string? ChildReleaseId { get; set; }

    [Column("TRACK_GROUP_ID")]
    [StringLength(255)]
    public string? TrackGroupId { get; set; }

    /// <summary>
    /// Read as a nullable double, so a whole sequence number comes back as a value such as 3.0.
    /// </summary>
    [Column("SEQUENCE_NO")]
    public double? SequenceNo { get; set; }

    [Column("TRACK_ID")]
    [StringLength(255)]
    public string? TrackId { get; set; }

    [Column("ISRC")]
    [StringLength(255)]
    public string? Isrc { get; set; }

    [Column("RESOURCE_TITLE")]
    public string? ResourceTitle { get; set; }

    [Column("RESOURCE_ARTIST")]
    public string? ResourceArtist { get; set; }

    [Column("PERFORMANCE_TYPE")]
    [StringLength(255)]
    public string? PerformanceType { get; set; }

    [Column("LIVE_STUDIO")]
    [StringLength(255)]
    public string? LiveStudio { get; set; }
}
