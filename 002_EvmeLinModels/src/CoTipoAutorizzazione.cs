/*
 * Maps CO_TIPO_AUTORIZZAZIONE rows, each a one-character key stored in a column named
 * ID_PERMESSO_SOGGIORNO with a required type text. Because both columns are non-nullable, a row
 * cannot be saved without either.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_TIPO_AUTORIZZAZIONE", Schema = "dbo")]
public partial class CoTipoAutorizzazione
{
    [Key]
    [Column("ID_PERMESSO_SOGGIORNO")]
    [StringLength(1)]
    public string IdPermessoSoggiorno { get; set; } = null!;

    [Column("TIPO_PERMESSO_SOGGIORNO")]
    [StringLength(50)]
    public string TipoPermessoSoggiorno { get; set; } = null!;
}
