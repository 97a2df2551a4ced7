/*
 * Maps keyless rows with the same fields as ZScaRi01 to ZScaRi04. Keyless entities are never
 * change-tracked, so they can be queried but not saved through SaveChanges. No Table attribute is
 * given here.
 */
using System.ComponentModel.DataAnnotations;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Keyless]
public class ZScaRi
{
    [StringLength(6)]
    public string? AnnoMese { get; set; }

    /// <summary>
    /// Non-nullable, unlike AnnoMese here, so a null in this column makes reading the row fail.
    /// </summary>
    public int CodErogante { get; set; }

    public short CoVo { get; set; }

    public short NuRi { get; set; }

    [StringLength(2)]
    public string? DePa { get; set; }

    [StringLength(4)]
    public string? Dein { get; set; }

    [StringLength(2)]
    public string? OpP1 { get; set; }

    [StringLength(10)]
    public string? OpI1 { get; set; }

    [StringLength(2)]
    public string? Oper { get; set; }

    [StringLength(2)]
    public string? OpP2 { get; set; }

    [StringLength(10)]
    public string? OpI2 { get; set; }

    [StringLength(3)]
    public string? Istr { get; set; }

    [StringLength(50)]
    public string? Nota { get; set; }
}
