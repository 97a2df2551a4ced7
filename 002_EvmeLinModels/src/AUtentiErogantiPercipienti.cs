// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("A_UtentiErogantiPercipienti", Schema = "dbo")]
public partial class AUtentiErogantiPercipienti
{
    [Column("IDUtente")]
    public int IdUtente { get; set; }

    public int CodErogante { get; set; }

    public int CodDipendente { get; set; }
}
