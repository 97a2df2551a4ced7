// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_Aggiornamento", Schema = "dbo")]
public partial class CoAggiornamento
{
    [Key]
    [Column(TypeName = "datetime")]
    public DateTime Aggiornamento { get; set; }

    [StringLength(255)]
    public string? Note { get; set; }
}
