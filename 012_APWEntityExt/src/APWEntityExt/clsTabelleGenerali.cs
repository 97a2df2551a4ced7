/*
 * Holds in memory the general tables shared across the project and the version objects that go
 * with them. clsTabelleGenerali groups a _Versione, a WVersione and a ClsTabelle, while
 * ClsTransitorie pairs a _Versione with an AVersione from SyriVio.Models and a ClsErogante. Every
 * property is created by its initializer, so a new instance can be read or filled at once without
 * null checks, but all setters are public and a caller may still replace any of them, null
 * included. Nothing here loads data; the lists stay empty until other code fills them.
 */
using System.Collections.Generic;
using EvmeLin.Models;

namespace APWEntityExt;
    // TABELLE GENERALI DI TUTTO IL PROGETTO
public class clsTabelleGenerali
{
    /// <summary>
    /// Both _versione and versione start as fresh objects; they differ only by the underscore and
    /// by type, _Versione against WVersione, so check which one a caller reads.
    /// </summary>
    public _Versione _versione { get; set; } = new _Versione();
    public WVersione versione { get; set; } = new WVersione();
    /// <summary>
    /// All the table lists live in this single ClsTabelle instance, so code that passes one
    /// clsTabelleGenerali around shares the same lists and sees changes made through it.
    /// </summary>
    public ClsTabelle tabelle { get; set; } = new ClsTabelle();
}

/// <summary>
/// Each list starts empty, never null, so code can loop over or add to any table that was not
/// loaded. The list types come from EvmeLin.Models, so a table added or renamed there needs a
/// matching change here.
/// </summary>
public class ClsTabelle
{
    public List<TAbiCab> t_abicab { get; set; } = new List<TAbiCab>();
    public List<CoAggiornamento> co_aggiornamento { get; set; } = new List<CoAggiornamento>();
    public List<CoAliquote> co_aliquote { get; set; } = new List<CoAliquote>();
    public List<CoAnagrafica> co_anagrafica { get; set; } = new List<CoAnagrafica>();
    public List<CoRegioni> co_regioni { get; set; } = new List<CoRegioni>();
    public List<CoProvincie> co_provincie { get; set; } = new List<CoProvincie>();
    public List<TAnfassegni> t_anfassegni { get; set; } = new List<TAnfassegni>();
    public List<TAnftabelle> t_anftabelle { get; set; } = new List<TAnftabelle>();
    public List<TCampiDp> t_campidp { get; set; } = new List<TCampiDp>();
    public List<CoLivellostudio> co_livellostudio { get; set; } = new List<CoLivellostudio>();
    public List<CoNazioni> co_nazioni { get; set; } = new List<CoNazioni>();
    public List<CoPermessoSoggiorno> co_permessoSoggiorno { get; set; } = new List<CoPermessoSoggiorno>();
    public List<CoQuesture> co_Questure { get; set; } = new List<CoQuesture>();
    public List<CoTipoAutorizzazione> co_TipoAutorizzazione { get; set; } = new List<CoTipoAutorizzazione>();
    public List<TTabAltriEnti> t_tabAltriEnti { get; set; } = new List<TTabAltriEnti>();
    public List<TTabCasseAssistenza> t_tabcasseassistenza { get; set; } = new List<TTabCasseAssistenza>();
    public List<TTabCausaCong> t_tabcausacong { get; set; } = new List<TTabCausaCong>();
    public List<TTabCodCar> t_tabcodcar { get; set; } = new List<TTabCodCar>();
    public List<TTabCodContratti> t_tabcodcontratti { get; set; } = new List<TTabCodContratti>();
    public List<TTabContratti> t_tabcontratti { get; set; } = new List<TTabContratti>();
    public List<TTabEmensCodAtt> t_tabEmensCodAtt { get; set; } = new List<TTabEmensCodAtt>();
    public List<TTabEmensCodCert> t_tabemenscodcert { get; set; } = new List<TTabEmensCodCert>();
    public List<TTabGlaAssObb> t_tabglaassobb { get; set; } = new List<TTabGlaAssObb>();
    public List<TTabGlaCodAtt> t_tabglacodatt { get; set; } = new List<TTabGlaCodAtt>();
    public List<TTabNatGiu> t_tabnatgiu { get; set; } = new List<TTabNatGiu>();
    /// <summary>
    /// Property names do not always follow the entity name: t_taboedes holds TTabOede, t_tabscinps
    /// TTabScinp, m_uniemens MUniemen, t_sediinps TSediInp and y_attivita YAttivitum, so search by
    /// type when looking for a table.
    /// </summary>
    public List<TTabOede> t_taboedes { get; set; } = new List<TTabOede>();
    public List<TTabOepar> t_taboepar { get; set; } = new List<TTabOepar>();
    public List<TTabPrevCompl> t_tabprevcompl { get; set; } = new List<TTabPrevCompl>();
    public List<TTabQualificaProfessionale> t_tabqualificaprofessionale { get; set; } = new List<TTabQualificaProfessionale>();
    public List<TTabScinp> t_tabscinps { get; set; } = new List<TTabScinp>();
    public List<TTabScirpef> t_tabscirpef { get; set; } = new List<TTabScirpef>();
    public List<TTabSctfr> t_tabsctfr { get; set; } = new List<TTabSctfr>();
    public List<TTabSctipo> t_tabsctipo { get; set; } = new List<TTabSctipo>();
    /// <summary>
    /// Casing also varies between properties, as in t_tabSituaz, co_Questure and
    /// m_TabellaOrigineDp, which matters for any lookup of these properties by name that is
    /// case-sensitive.
    /// </summary>
    public List<TTabSituaz> t_tabSituaz { get; set; } = new List<TTabSituaz>();
    public List<TTabStato> t_tabstato { get; set; } = new List<TTabStato>();
    public List<TTabStatoCivile> t_tabstatocivile { get; set; } = new List<TTabStatoCivile>();
    public List<TTipoCig> t_tipocig { get; set; } = new List<TTipoCig>();
    public List<TTabEmensTipoRapp> t_tabemenstiporapp { get; set; } = new List<TTabEmensTipoRapp>();
    public List<M00Aggiornamento> m_00Aggiornamento { get; set; } = new List<M00Aggiornamento>();
    public List<M100Trascodifica> m_100trascodifica { get; set; } = new List<M100Trascodifica>();
    public List<M200Trascodifica> m_200trascodifica { get; set; } = new List<M200Trascodifica>();
    public List<M300Trascodifica> m_300trascodifica { get; set; } = new List<M300Trascodifica>();
    public List<M400Trascodifica> m_400trascodifica { get; set; } = new List<M400Trascodifica>();
    public List<M500Trascodifica> m_500trascodifica { get; set; } = new List<M500Trascodifica>();
    public List<M600Trascodifica> m_600trascodifica { get; set; } = new List<M600Trascodifica>();
    public List<MChiavi> m_chiavi { get; set; } = new List<MChiavi>();
    public List<MQualifica1> m_qualifica1 { get; set; } = new List<MQualifica1>();
    public List<MQualifica2> m_qualifica2 { get; set; } = new List<MQualifica2>();
    public List<MTabellaObbligatorio> m_tabellaobbligatorio { get; set; } = new List<MTabellaObbligatorio>();
    public List<MTabellaOrigineDp> m_TabellaOrigineDp { get; set; } = new List<MTabellaOrigineDp>();
    public List<MTabellaTipologiaCampi> m_TabellaTipologiaCampi { get; set; } = new List<MTabellaTipologiaCampi>();
    public List<MUniemen> m_uniemens { get; set; } = new List<MUniemen>();
    public List<MUniemensAttributi> m_uniemensattributi { get; set; } = new List<MUniemensAttributi>();
    public List<EEventi> e_eventi { get; set; } = new List<EEventi>();
    public List<MaTabelleEsclusioni> ma_tabelleEsclusioni { get; set; } = new List<MaTabelleEsclusioni>();
    public List<TAnfcontrollo> t_Anfcontrollo { get; set; } = new List<TAnfcontrollo>();
    public List<TArchiviazione> t_archiviazione { get; set; } = new List<TArchiviazione>();
    /// <summary>
    /// DPRangeClass.CaricaDPRange reads TCampiDpRanges straight from APWGEN through its own
    /// context, not from this list, so rows added here do not reach that grid.
    /// </summary>
    public List<TCampiDpRange> t_campidprange { get; set; } = new List<TCampiDpRange>();
    public List<TF24ComuniParametri> t_f24comuniparametri { get; set; } = new List<TF24ComuniParametri>();
    public List<TF24ravvedimento> t_f24ravvedimento { get; set; } = new List<TF24ravvedimento>();
    public List<TF24ravvedimentoCodici> t_f24ravvedimentocodici { get; set; } = new List<TF24ravvedimentoCodici>();
    public List<TSediInp> t_sediinps { get; set; } = new List<TSediInp>();
    public List<TTabMalattiaGenN> t_tabmalattiagenn { get; set; } = new List<TTabMalattiaGenN>();
    public List<TTipiDocumento> t_tipidocumento { get; set; } = new List<TTipiDocumento>();
    public List<TWeb> t_web { get; set; } = new List<TWeb>();
    public List<YAttivitum> y_attivita { get; set; } = new List<YAttivitum>();
    public List<YStati> y_stati { get; set; } = new List<YStati>();
    public List<Mod770T> mod_770t { get; set; } = new List<Mod770T>();
    public List<ModTabellaFormato> mod_tabellaformato { get; set; } = new List<ModTabellaFormato>();
    public List<MEnpal> m_enpals { get; set; } = new List<MEnpal>();
    /// <summary>
    /// A new table needs both its entity type in EvmeLin.Models and a property here with the same
    /// kind of initializer, otherwise that property starts null and loops over it fail.
    /// </summary>
    public List<TVociComboBox> t_vocicombobox { get; set; } = new List<TVociComboBox>();

}

/// <summary>
/// Built like clsTabelleGenerali, with the same _versione property, but it carries a ClsErogante
/// instead of a ClsTabelle.
/// </summary>
public class ClsTransitorie
{
    public _Versione _versione { get; set; } = new _Versione();
    /// <summary>
    /// This versione is SyriVio.Models.AVersione, not the WVersione of clsTabelleGenerali, so the
    /// same property name holds different types in the two classes.
    /// </summary>
    public SyriVio.Models.AVersione versione { get; set; } = new SyriVio.Models.AVersione();
    /// <summary>
    /// Created with its parameterless constructor, so the object exists from the start even if
    /// nothing ever assigns it.
    /// </summary>
    public ClsErogante erogante { get; set; } = new ClsErogante();
}
