/*
 * Maps dbo.M_Tabella Tipologia Campi, giving each integer Tipo an optional description of up to
 * 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_Tabella Tipologia Campi", Schema = "dbo")]
public partial class MTabellaTipologiaCampi
{
    [Key]
    public int Tipo { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
