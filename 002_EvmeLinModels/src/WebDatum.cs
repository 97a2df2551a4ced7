/*
 * Maps dbo.WebData: an integer ID key, an optional description stored as varchar(100) because
 * Unicode(false) makes it non-Unicode, and an optional byte array column.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("WebData", Schema = "dbo")]
public class WebDatum
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(100)]
    [Unicode(false)]
    public string? Description { get; set; }

    public byte[]? BinaryColumn { get; set; }
}
