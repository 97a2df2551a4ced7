/*
 * Maps CO_LIVELLOSTUDIO rows, each an int IDLivello key with an optional description of up to 255
 * characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_LIVELLOSTUDIO", Schema = "dbo")]
public partial class CoLivellostudio
{
    [Key]
    [Column("IDLivello")]
    public int Idlivello { get; set; }

    [Column("Des_Livello")]
    [StringLength(255)]
    public string? DesLivello { get; set; }
}
