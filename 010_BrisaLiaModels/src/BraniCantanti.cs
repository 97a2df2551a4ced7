/*
 * Link row pairing a track ISRC with a CoFi value; the context turns the two columns into one
 * composite key.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("BraniCantanti")]
public class BraniCantanti
{
    [Key]
    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;

    [Key]
    [StringLength(16)]
    public string CoFi { get; set; } = null!;
}
