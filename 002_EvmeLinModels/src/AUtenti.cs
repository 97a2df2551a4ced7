// Entity class missing from the first commit (named by APWGENContext and its callers); columns from
// the context's configuration and from what the callers read and write.
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("A_Utenti", Schema = "dbo")]
public partial class AUtenti
{
    [Key]
    [Column("IDUtente")]
    public int IdUtente { get; set; }

    [StringLength(30)]
    public string? UserName { get; set; }

    [StringLength(255)]
    public string? Password { get; set; }

    [StringLength(50)]
    public string? Descrizione { get; set; }

    public int? Livello { get; set; }

    [Column("DataPWD", TypeName = "datetime")]
    public DateTime? DataPwd { get; set; }

    public bool? Inibito { get; set; }

    [Column("DBLavoro")]
    [StringLength(255)]
    public string? Dblavoro { get; set; }

    [StringLength(255)]
    public string? ErogAbilitati { get; set; }

    [StringLength(255)]
    public string? PercAbilitati { get; set; }

    public int? ErogAbilitatiDal { get; set; }

    public int? ErogAbilitatiAl { get; set; }
}
