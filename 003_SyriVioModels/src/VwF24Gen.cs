/*
 * Defines the read-only row shape for an Entity Framework Core query. Because the class is
 * [Keyless], EF Core gives it no primary key. Its rows are never change-tracked and are never
 * inserted, updated or deleted through SaveChanges, and identical rows come back as separate
 * objects. Each property reads the column of the same name unless a [Column] attribute names
 * another. [StringLength] sets the maximum length in the model and for data-annotation validation,
 * but a longer value read from the database is not cut down.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using System.Linq.Expressions;
using Microsoft.Data.SqlClient;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Gen
{
    /// <summary>
    /// This is the only non-nullable property in the class. If this column is NULL, EF Core throws
    /// while reading the row, so every row must supply a value.
    /// </summary>
    public int CodErogante { get; set; }

    /// <summary>
    /// Periodo, Anno and Mese are text, at most 10, 5 and 2 characters long. Comparing or sorting
    /// them is by string, not number, so "10" sorts before "9" unless the values are zero-padded to
    /// "09".
    /// </summary>
    [StringLength(10)]
    public string? Periodo { get; set; }

    [StringLength(5)]
    public string? Anno { get; set; }

    [StringLength(2)]
    public string? Mese { get; set; }

    [StringLength(2)]
    public string? Foglio { get; set; }

    [StringLength(40)]
    public string? Banca { get; set; }

    [StringLength(40)]
    public string? Agenzia { get; set; }

    [StringLength(2)]
    public string? Provincia { get; set; }

    /// <summary>
    /// [Column] keeps the upper-case database name ABI while the property uses C# casing. Renaming
    /// the property alone leaves the mapping intact, but editing the attribute text changes which
    /// column is read.
    /// </summary>
    [Column("ABI")]
    [StringLength(5)]
    public string? Abi { get; set; }

    [Column("CAB")]
    [StringLength(5)]
    public string? Cab { get; set; }

    [Column("IBAN")]
    [StringLength(30)]
    public string? Iban { get; set; }

    [Column("SIA")]
    [StringLength(16)]
    public string? Sia { get; set; }

    [StringLength(30)]
    public string? CodiceVeicolatore { get; set; }

    /// <summary>
    /// The amounts come in groups of three, from TotA, TotB, SalA to TotM, TotN, SalM, each a
    /// nullable double. A NULL stays null rather than becoming 0, so summing them in C# needs an
    /// explicit default such as GetValueOrDefault(0).
    /// </summary>
    public double? TotA { get; set; }

    public double? TotB { get; set; }

    public double? SalA { get; set; }

    public double? TotC { get; set; }

    public double? TotD { get; set; }

    public double? SalC { get; set; }

    public double? TotE { get; set; }

    public double? TotF { get; set; }

    public double? SalE { get; set; }

    public double? TotG { get; set; }

    public double? TotH { get; set; }

    public double? SalG { get; set; }

    public double? TotI { get; set; }

    public double? TotL { get; set; }

    public double? SalI { get; set; }

    public double? TotM { get; set; }

    public double? TotN { get; set; }

    public double? SalM { get; set; }

    /// <summary>
    /// SaldoTotale is read as the column supplies it. Nothing in this class derives it from the
    /// grouped amounts above.
    /// </summary>
    public double? SaldoTotale { get; set; }

    [StringLength(16)]
    public string? CodFiscale { get; set; }

    [StringLength(100)]
    public string? RagioneSociale { get; set; }

    [StringLength(30)]
    public string? Cognome { get; set; }

    [StringLength(30)]
    public string? Nome { get; set; }

    [StringLength(1)]
    public string? Sesso { get; set; }

    [StringLength(40)]
    public string? ComuneNascita { get; set; }

    [StringLength(2)]
    public string? ProvNascita { get; set; }

    /// <summary>
    /// Dates are held as strings of up to 10 characters, not DateTime, so EF Core does no date
    /// conversion. Any parsing or format check falls to the caller, and the same holds for
    /// DataVersamento.
    /// </summary>
    [StringLength(10)]
    public string? DataNascita { get; set; }

    [StringLength(40)]
    public string? ComuneSedeF { get; set; }

    [StringLength(2)]
    public string? ProvSedeF { get; set; }

    [StringLength(40)]
    public string? IndirizzoSedeF { get; set; }

    /// <summary>
    /// A nullable bool has three states: true, false, or null when the column is NULL. A test such
    /// as Inas == true treats null the same as false.
    /// </summary>
    public bool? Inas { get; set; }

    [StringLength(40)]
    public string? ComuneSedeO { get; set; }

    [StringLength(2)]
    public string? ProvSedeO { get; set; }

    [StringLength(40)]
    public string? IndirizzoSedeO { get; set; }

    [StringLength(5)]
    public string? CapSedeO { get; set; }

    [StringLength(10)]
    public string? DataVersamento { get; set; }

    /// <summary>
    /// The [Column] name CFCoobligato differs from the property name only in casing. The attribute
    /// pins the exact column name, as it does for every LR field further down.
    /// </summary>
    [Column("CFCoobligato")]
    [StringLength(16)]
    public string? Cfcoobligato { get; set; }

    [StringLength(2)]
    public string? CodIdentificativo { get; set; }

    public bool? Casf { get; set; }

    [StringLength(3)]
    public string? CodiceUfficio { get; set; }

    [StringLength(11)]
    public string? CodiceAtto { get; set; }

    public double? Detrazione { get; set; }

    [StringLength(4)]
    public string? CodiceEnte { get; set; }

    [Column("IDOperazione")]
    [StringLength(20)]
    public string? Idoperazione { get; set; }

    [StringLength(20)]
    public string? Telefono { get; set; }

    /// <summary>
    /// CAP fields are 5-character strings, so leading zeros in a value such as 00123 survive.
    /// Mapping them to a number would turn that value into 123.
    /// </summary>
    [StringLength(5)]
    public string? CapSedeF { get; set; }

    [Column("CodFiscLR")]
    [StringLength(16)]
    public string? CodFiscLr { get; set; }

    [Column("CognomeLR")]
    [StringLength(30)]
    public string? CognomeLr { get; set; }

    [Column("NomeLR")]
    [StringLength(30)]
    public string? NomeLr { get; set; }

    [Column("SessoLR")]
    [StringLength(1)]
    public string? SessoLr { get; set; }

    [Column("DataNascitaLR")]
    [StringLength(10)]
    public string? DataNascitaLr { get; set; }

    [Column("ComNascitaLR")]
    [StringLength(40)]
    public string? ComNascitaLr { get; set; }

    [Column("ProvNascitaLR")]
    [StringLength(2)]
    public string? ProvNascitaLr { get; set; }

    [Column("ComResidenzaLR")]
    [StringLength(40)]
    public string? ComResidenzaLr { get; set; }

    [Column("CapResidenzaLR")]
    [StringLength(5)]
    public string? CapResidenzaLr { get; set; }

    [Column("IndirizzoResidenzaLR")]
    [StringLength(40)]
    public string? IndirizzoResidenzaLr { get; set; }

    [Column("ProvResidenzaLR")]
    [StringLength(2)]
    public string? ProvResidenzaLr { get; set; }

    /// <summary>
    /// The SedeL group repeats the lengths of the SedeF and SedeO address fields: 40 for street and
    /// comune, 5 for CAP and 2 for province. Keep these in step if the column sizes change.
    /// </summary>
    [StringLength(40)]
    public string? IndirizzoSedeL { get; set; }

    [StringLength(5)]
    public string? CapSedeL { get; set; }

    [StringLength(40)]
    public string? ComuneSedeL { get; set; }

    [StringLength(2)]
    public string? ProvSedeL { get; set; }
}
