/*
 * Links a LabelCopy code to an ISRC through a two-part key. There are no navigation properties, so
 * related rows must be joined explicitly.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("LabelCopyBrani")]
public class LabelCopyBrani
{
    [Key]
    [StringLength(50)]
    public string CodLabelCopy { get; set; } = null!;

    [Key]
    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;
}
