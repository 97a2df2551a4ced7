/*
 * Maps dbo.M_Tabella Obbligatorio, pairing each integer Obbligatorio code with an optional
 * description. The Table attribute carries the table name, spaces included.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_Tabella Obbligatorio", Schema = "dbo")]
public partial class MTabellaObbligatorio
{
    [Key]
    public int Obbligatorio { get; set; }

    [StringLength(250)]
    public string? Descrizione { get; set; }
}
