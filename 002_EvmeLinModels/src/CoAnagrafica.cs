// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_Anagrafica", Schema = "dbo")]
public partial class CoAnagrafica
{
    [Key]
    [StringLength(4)]
    public string Codice { get; set; } = null!;

    [StringLength(60)]
    public string? Comune { get; set; }

    [StringLength(4)]
    public string? Provincia { get; set; }

    [Column("CAP")]
    [StringLength(5)]
    public string? Cap { get; set; }

    [StringLength(60)]
    public string? Comune1 { get; set; }

    [StringLength(60)]
    public string? Comune2 { get; set; }

    [StringLength(4)]
    public string? Prov1 { get; set; }

    [Column("ISTAT")]
    [StringLength(6)]
    public string? Istat { get; set; }
}
