using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace APWEntityARCH.Models;

/// <summary>
/// An archived document (pay slip, CU, ...) of one employee of one employer, published on the web
/// portal while VisibilitaPortale is true. The file is on the share (GuidFile) or in Filearch.
/// </summary>
[Table("D_Archiviazione")]
public class DArchiviazione
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [Column("IDStudio")]
    [StringLength(50)]
    public string? Idstudio { get; set; }

    public int CodErogante { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }

    [StringLength(255)]
    public string? Rags { get; set; }

    public int? CodDipendente { get; set; }

    [StringLength(100)]
    public string? Cogd { get; set; }

    [StringLength(100)]
    public string? Nomd { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(6)]
    public string? AnnoMese { get; set; }

    [StringLength(10)]
    public string? TipoDoc { get; set; }

    [StringLength(50)]
    public string? Utente { get; set; }

    public bool? Ufficiale { get; set; }

    [StringLength(255)]
    public string? NomeFile { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? DataArchiviazione { get; set; }

    public bool VisibilitaPortale { get; set; }

    public bool? Esterno { get; set; }

    /// <summary>0 when the document is visible on the portal, 2 otherwise.</summary>
    public int? Stato { get; set; }

    public Guid? GuidFile { get; set; }

    public byte[]? Filearch { get; set; }
}
