// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("A_Abilitazioni", Schema = "dbo")]
public partial class AAbilitazioni
{
    [Key]
    [Column("IDProg")]
    public int Idprog { get; set; }

    [StringLength(255)]
    public string? Chiave { get; set; }

    [StringLength(255)]
    public string? Chiave1 { get; set; }

    [StringLength(255)]
    public string? Nominativo { get; set; }
}
