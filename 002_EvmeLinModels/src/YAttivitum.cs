// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("Y_Attivita", Schema = "dbo")]
public partial class YAttivitum
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }
}
