/*
 * Maps GF_Listino prices keyed by the pair IDattivita and CodErogante. EF Core builds no composite
 * key from [Key] attributes alone, so HasKey or [PrimaryKey] must also declare the pair.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("GF_Listino", Schema = "dbo")]
public partial class GfListino
{
    [Key]
    [Column("IDattivita")]
    public int Idattivita { get; set; }

    [Key]
    public int CodErogante { get; set; }

    public double? Prezzo { get; set; }
}
