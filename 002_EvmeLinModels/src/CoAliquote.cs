// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("CO_Aliquote", Schema = "dbo")]
public partial class CoAliquote
{
    [StringLength(4)]
    public string Codice { get; set; } = null!;

    [StringLength(7)]
    public string Versione { get; set; } = null!;

    public bool? Modificato { get; set; }
}
