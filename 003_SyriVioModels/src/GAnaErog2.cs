// GAnaErog2: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Anagrafica Erogante BIS
/// </summary>
[PrimaryKey("CodErogante")]
[Table("G_AnaErog2")]
public partial class GAnaErog2
{

    /// <summary>
    /// Codice Erogante
    /// </summary>
    [Key]
    public short CodErogante { get; set; }

    /// <summary>
    /// The C# name is capitalised, but the column attribute keeps the lowercase database name
    /// "s68". The same applies to s69 through s74.
    /// </summary>
    [Column("s68")]
    [StringLength(50)]
    public string? S68 { get; set; }

    [Column("s69")]
    [StringLength(50)]
    public string? S69 { get; set; }

    [Column("s70")]
    [StringLength(50)]
    public string? S70 { get; set; }

    [Column("s71")]
    [StringLength(50)]
    public string? S71 { get; set; }

    [Column("s72")]
    [StringLength(50)]
    public string? S72 { get; set; }

    [Column("s73")]
    [StringLength(50)]
    public string? S73 { get; set; }

    /// <summary>
    /// The property is spelled Sdi, but it maps to the upper-case column SDI. Renaming the property
    /// leaves the column unchanged.
    /// </summary>
    [Column("SDI")]
    [StringLength(50)]
    public string? Sdi { get; set; }

    /// <summary>
    /// 1 Escludi le rendite INAIL agricoltura che superano il limite percentuale dalla base INAIL  
    /// I veri valori sono Flag1 (visto sul codice  causale) e Flag2 (Visto sul totale liquidazione).  Si lascia l'utilizzo di questo flag ma con nuovo significato.
    /// </summary>
    public int? EscludiFilePerc { get; set; }

    /// <summary>
    /// 0 Legge tutte le giornate
    /// 1 Esclude dalle giornate retribuite le giornate dei dipendenti 'occasionali'
    /// 2 Esclude tutte le giornate indennizzate
    /// </summary>
    public int? EscludiDaMediaOcc { get; set; }

    /// <summary>
    /// 0 Non conteggia il generale in 0064 del 770
    /// 1 Conteggia anche il generale in 0064 del da 770
    /// 2 Invio fisco per EnPaPi
    /// 3 Invio fisco per EnPaPi e conteggia tutti gli elementi in 0064 del da 770
    /// </summary>
    public int? InvioFiscoOnLine { get; set; }

    /// <summary>
    /// 1 Conteggia i saltuari spettacolo come operai
    /// 2 Conteggia i saltuari spettacolo come impiegati (TPL)
    /// </summary>
    public int? SaltuariSpettacolo { get; set; }

    /// <summary>
    /// The value can hold up to 255 characters, which is longer than the other free-text settings
    /// in this table.
    /// </summary>
    [Column("AnnotazioneZZCU")]
    [StringLength(255)]
    public string? AnnotazioneZzcu { get; set; }

    /// <summary>
    /// The value is kept as a string of up to 10 characters, not as a date. It is read together
    /// with CausSantoPatrono.
    /// </summary>
    [StringLength(10)]
    public string? SantoPatrono { get; set; }

    /// <summary>
    /// 0 - H - Congedo ordinario
    /// 1 - J - Festività soppresse
    /// </summary>
    public int? CausSantoPatrono { get; set; }

    /// <summary>
    /// Indica il tipo di fondo in cui il datore di lavoro ha aperto la posizione.
    /// 
    /// 1 - AGRIFONDO
    /// 2 - QUADRI AGRICOLTURA
    /// 3 - ENPAIA
    /// 4 - EBILAV
    /// 5 - FONDO TERZIARIO
    /// 6 - FON-EMERGO
    /// 7 - FONDAPI
    /// 8 - PREVILEASE
    /// 9 - FONDO QUADRI CREDITO
    /// 10 - RECUPERO POSIZIONI INDIVIDUALI
    /// 11 - FONDO QUADRI COOPERAZIONE
    /// 12 - FONDO FARMACEUTICI
    /// 13 - FONDO PICCOLA MEDIA INDUSTRIA
    /// 14 - FONDO GIORNALISTI
    /// </summary>
    public int? TipoFondo { get; set; }

    /// <summary>
    /// The length of 16 matches a personal codice fiscale. Nothing in this class checks the format.
    /// </summary>
    [Column("CFSubentrante")]
    [StringLength(16)]
    public string? Cfsubentrante { get; set; }

    [Column("CNEL")]
    [StringLength(255)]
    public string? Cnel { get; set; }

    /// <summary>
    /// 48 - Azienda Commerciale
    /// </summary>
    public int? AziendaCommerciale { get; set; }

    /// <summary>
    /// 0 - Il Mobile non scarica nessun CV sull'area P_BES 
    /// 1 - Il Mobile scarica i CV sull'area P_BES
    /// </summary>
    [Column("AbilitaArchWEB")]
    public int? AbilitaArchWeb { get; set; }

    /// <summary>
    /// The value is nullable and has no documented codes, so null and 0 may be handled differently
    /// by readers.
    /// </summary>
    public int? DichiarazioneInCalce { get; set; }

    [StringLength(10)]
    public string? Cois2022 { get; set; }

    [StringLength(10)]
    public string? Atti2022 { get; set; }

    [StringLength(30)]
    public string? Covf { get; set; }

    [StringLength(30)]
    public string? Novf { get; set; }

    [StringLength(1)]
    public string? Sevf { get; set; }

    [StringLength(10)]
    public string? Dnvf { get; set; }

    [StringLength(40)]
    public string? Cnvf { get; set; }

    [StringLength(2)]
    public string? Pnvf { get; set; }

    [StringLength(16)]
    public string? Cfvf { get; set; }

    /// <summary>
    /// Each absence column holds at most 2 characters. AssenzeCol1 to AssenzeCol7 form one group,
    /// even though AssenzeCol7 is declared further down.
    /// </summary>
    [StringLength(2)]
    public string? AssenzeCol1 { get; set; }

    [StringLength(2)]
    public string? AssenzeCol2 { get; set; }

    [StringLength(2)]
    public string? AssenzeCol3 { get; set; }

    [StringLength(2)]
    public string? AssenzeCol4 { get; set; }

    [StringLength(2)]
    public string? AssenzeCol5 { get; set; }

    [StringLength(2)]
    public string? AssenzeCol6 { get; set; }

    /// <summary>
    /// This is an integer setting. Only the name ties it to the absence columns above.
    /// </summary>
    public int? AssenzeRigaIntestazione { get; set; }

    /// <summary>
    /// The value is a nullable bool, so readers must handle null as well as true and false.
    /// </summary>
    public bool? UsaCodExtDip { get; set; }

    [StringLength(2)]
    public string? AssenzeCol7 { get; set; }

    /// <summary>
    /// This column is declared after the other sNN columns, but it follows the same lowercase
    /// mapping and length of 50.
    /// </summary>
    [Column("s74")]
    [StringLength(50)]
    public string? S74 { get; set; }
}
