/*
 * Maps dbo.W_Ordinamenti. Each row is keyed by its own Id and stores, for one user and dipendente
 * code, three ordering level values of at most 16 characters each plus a Dipe value of up to 20
 * characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

/// <summary>
/// Table per i dati dei livelli di ordinamento
/// </summary>
[Table("W_Ordinamenti", Schema = "dbo")]
public class WOrdinamenti
{
    [Key]
    public int Id { get; set; }

    public int IdUtente { get; set; }

    public int CodDipendente { get; set; }

    [StringLength(16)]
    public string? Liv1 { get; set; }

    [StringLength(16)]
    public string? Liv2 { get; set; }

    [StringLength(16)]
    public string? Liv3 { get; set; }

    [StringLength(20)]
    public string? Dipe { get; set; }
}
