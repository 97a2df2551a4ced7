/*
 * Maps dbo.MOD_TabellaFormato rows, each describing a format code of up to four characters. A row
 * gives the code's formatting and alignment letters, a size, a type and a decimal count.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("MOD_TabellaFormato", Schema = "dbo")]
public partial class ModTabellaFormato
{
    [Key]
    [StringLength(4)]
    public string? Formato { get; set; }

    [StringLength(100)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// Formattazione, AllineamentoTe and Allineamento each hold at most one character.
    /// </summary>
    [StringLength(1)]
    public string? Formattazione { get; set; }

    public int? Dimensione { get; set; }

    [StringLength(1)]
    public string? AllineamentoTe { get; set; }

    public int? Tipo { get; set; }

    [StringLength(1)]
    public string? Allineamento { get; set; }

    public int? Decimali { get; set; }
}
