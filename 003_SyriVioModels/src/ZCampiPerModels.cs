/*
 * Maps three tables: Z_CampiPer and Z_CampiPerVM have the same shape, keyed by CodErogante and
 * IDCampo with a nullable IDDP value, while Z_CampiPerSchemi stores a description and a note per
 * CodErogante and IDSchema. No navigation properties are declared on these classes, and the two
 * same-shaped classes remain separate types tied to their own tables.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Idcampo")]
[Table("Z_CampiPer")]
public class ZCampiPer
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDCampo")]
    public int Idcampo { get; set; }

    [Column("IDDP")]
    public int? Iddp { get; set; }
}

[PrimaryKey("CodErogante", "Idschema")]
[Table("Z_CampiPerSchemi")]
public class ZCampiPerSchemi
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDSchema")]
    public int Idschema { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }

    [StringLength(255)]
    public string? Note { get; set; }
}

[PrimaryKey("CodErogante", "Idcampo")]
[Table("Z_CampiPerVM")]
public class ZCampiPerVm
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDCampo")]
    public int Idcampo { get; set; }

    [Column("IDDP")]
    public int? Iddp { get; set; }
}
