/*
 * Plain row shape with no mapping attributes and no key: an Isrc string, a year, and two
 * Fascia/Quantita integer pairs suffixed SD and SE.
 */
namespace BrisaLia.Models;

public partial class Calcolare_Pregresso
{
    public string Isrc { get; set; } = null!;

    public int Anno { get; set; }

    public int FasciaSD { get; set; }

    public int QuantitaSD { get; set; }

    public int FasciaSE { get; set; }

    public int QuantitaSE { get; set; }
}
