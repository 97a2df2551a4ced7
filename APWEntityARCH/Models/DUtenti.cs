using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace APWEntityARCH.Models;

/// <summary>
/// A login to the web portal: an employer's (Cofi = PiCf) or an employee's (Cofi = the employee's
/// tax code), by e-mail address (Login).
/// </summary>
[Table("D_Utenti")]
public class DUtenti
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(255)]
    public string? Login { get; set; }

    [StringLength(255)]
    public string? Password { get; set; }

    public int CodErogante { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }

    [StringLength(255)]
    public string? Rags { get; set; }

    [StringLength(255)]
    public string? CoNo { get; set; }

    public bool CambioPwd { get; set; }

    public bool DaVerificare { get; set; }

    public int? Stato { get; set; }
}
