/*
 * Groups the rows of many tables for one erogante into a single object shaped for Json.NET
 * serialization. Most members are lists of entity rows, and a few hold a single record. Members
 * from gErogante onward start as empty instances, while the earlier ones stay null unless set or
 * present in the input. After deserialization, rows read under the JSON name ZTabPersonaliiCes are
 * moved into ZTabPersonaliExes, so callers find them all in that one list.
 */
using Newtonsoft.Json;
using System.Collections.Generic;
using System.Runtime.Serialization;
using SyriVio.Models;

namespace APWEntityExt
{
    public class ClsErogante
    {



        /// <summary>
        /// ZAusMeseDes through PTabLibroMatricolas have no initializer, so code reading them must
        /// allow for null when the input lacked them.
        /// </summary>
        public List<ZAusMeseDe> ZAusMeseDes { get; set; }
        /// <summary>
        /// Holds a single ZAusMeseTab record despite the plural name, and starts as null.
        /// </summary>
        public ZAusMeseTab ZAusMeseTabs { get; set; }
        public List<ZCampiDp> ZCampiDps { get; set; }
        public List<ZCampiPer> ZCampiPers { get; set; }
        public List<ZCampiPerSchemi> ZCampiPerSchemis { get; set; }
        public List<ZCampiPerVm> ZCampiPerVms { get; set; }
        public List<ZControlloAttivitum> ZControlloAttivita { get; set; }
        public List<ZControlloStato> ZControlloStatos { get; set; }
        public List<ZScaRi> ZScaRis { get; set; }
        public List<ZScaTe> ZScaTes { get; set; }
        public List<ZTabBanche> ZTabBanches { get; set; }
        public List<ZTabCatDati> ZTabCatDatis { get; set; }
        public List<ZTabCatDe> ZTabCatDes { get; set; }
        public List<ZTabCentriCosto> ZTabCentriCostos { get; set; }
        public List<ZTabCig> ZTabCigs { get; set; }
        public List<ZTabCodTr> ZTabCodTrs { get; set; }
        public List<ZTabContrattiDescr> ZTabContrattiDescrs { get; set; }
        public List<ZTabDate> ZTabDates { get; set; }
        public List<ZTabDm10> ZTabDm10s { get; set; }
        public List<ZTabDupliche> ZTabDupliches { get; set; }
        public List<ZTabDuplicheDett> ZTabDuplicheDetts { get; set; }
        public List<ZTabFiliali> ZTabFilialis { get; set; }
        public List<ZTabInail> ZTabInails { get; set; }
        public List<ZTabIrpef> ZTabIrpefs { get; set; }
        public List<ZTabIrpeftfr> ZTabIrpeftfrs { get; set; }
        public List<ZTabMalattiaGen> ZTabMalattiaGens { get; set; }
        public List<ZTabMalattiaGiornaliera> ZTabMalattiaGiornalieras { get; set; }
        public List<ZTabMalattium> ZTabMalattia { get; set; }
        public List<ZTabMansioni> ZTabMansionis { get; set; }
        public List<ZTabO1m> ZTabO1ms { get; set; }
        public List<ZTabOrdEla> ZTabOrdElas { get; set; }
        public List<ZTabPersonali> ZTabPersonalis { get; set; }

        /// <summary>
        /// The property is private, so only Json.NET sees it, through JsonProperty. The input key
        /// must be spelled ZTabPersonaliiCes, with the doubled i, to be picked up.
        /// </summary>
        [JsonProperty("ZTabPersonaliiCes")]
        private List<ZTabPersonaliEx> ZTabPersonaliCes { get; set; }

        /// <summary>
        /// Json.NET calls this after all members are filled. ZTabPersonaliExes then already holds
        /// whatever the input gave it, or its empty initial list, and the moved rows are appended
        /// after those.
        /// </summary>
        [OnDeserialized]
        private void OnDeserialized(StreamingContext context)
        {
            // A null or empty source is left as it is. Otherwise the rows are appended and the
            // field is cleared, so serializing this instance again writes them only under
            // ZTabPersonaliExes. AddRange needs ZTabPersonaliExes to be non-null, which holds
            // unless the input set it to null.
            if (ZTabPersonaliCes != null && ZTabPersonaliCes.Count > 0)
            {
                ZTabPersonaliExes.AddRange(ZTabPersonaliCes);
                ZTabPersonaliCes = null;
            }
        }

        public List<ZTabPersonaliPref> ZTabPersonaliPrefs { get; set; }
        public List<ZTabPersonaliProt> ZTabPersonaliProts { get; set; }
        public List<ZTabProspContabili> ZTabProspContabilis { get; set; }
        public List<ZTabQualifiche> ZTabQualifiches { get; set; }
        public List<ZTabSerDati> ZTabSerDatis { get; set; }
        public List<ZTabSerRiga> ZTabSerRigas { get; set; }
        public List<ZTabTrascodifica> ZTabTrascodificas { get; set; }
        public List<Mod770> mod770s { get; set; }
        public List<ModCu> modCus { get; set; }
        public List<CParcelle> cParcelle { get; set; }
        public List<CAnagrafica> canagrafica { get; set; }
        public List<ZAnaOreCc> ZAnaOreCcs { get; set; }
        public List<ZAnfArretrati> ZAnfArretratis { get; set; }
        public List<ZAnfarretrati1> ZAnfarretratis1 { get; set; }
        public List<ZNumDpEla> ZNumDpElas { get; set; }
        public List<ZNumDpPer> ZNumDpPers { get; set; }
        public List<ZNumDpTmp> ZNumDpTmps { get; set; }
        public List<ZTab7304> ZTab7304s { get; set; }
        public List<ZTabCigSr41> ZTabCigSr41s { get; set; }
        public List<ZTabRisultati> ZTabRisultatis { get; set; }
        public List<ZTestiDpEla> ZTestiDpElas { get; set; }
        public List<ZTestiDpPer> ZTestiDpPers { get; set; }
        public List<ZTestiDpTmp> ZTestiDpTmps { get; set; }
        public List<ZVarDp> ZVarDps { get; set; }
        public List<PContPresenze09> PContPresenze09s { get; set; }
        public List<PContPresenze10> PContPresenze10s { get; set; }
        public List<PGesPresenzeLu> PGesPresenzeLus { get; set; }
        public List<PGesPresenzeLuDate> PGesPresenzeLuDates { get; set; }
        public List<PGesPresenzeLuTmp> PGesPresenzeLuTmps { get; set; }
        public List<PTabCauPre> PTabCauPres { get; set; }
        public List<PTabCollocamento> PTabCollocamentos { get; set; }
        public List<PTabCollocTestum> PTabCollocTestas { get; set; }
        public List<PTabLibroMatricola> PTabLibroMatricolas { get; set; }
        /// <summary>
        /// gErogante, gErogante2 and gMemoEmens hold one record each. Like the lists below, they
        /// start as new empty instances, so none is null on a fresh object.
        /// </summary>
        public GAnaErog gErogante { get; set; } = new GAnaErog();
        public GAnaErog2 gErogante2 { get; set; } = new GAnaErog2();
        public List<GAnaErogDocumenti> gEroganteDocumenti { get; set; } = new List<GAnaErogDocumenti>();
        public GMemoEmen gMemoEmens { get; set; } = new GMemoEmen();
        public List<GNumeriLibroUnico> gNumeriunico { get; set; } = new List<GNumeriLibroUnico>();
        public List<GRiepInailnew> gRiepInailnew { get; set; } = new List<GRiepInailnew>();
        public List<GCreditiF24> gCreditiF24 { get; set; } = new List<GCreditiF24>();
        public List<FF24gen> f24Gen { get; set; } = new List<FF24gen>();
        public List<FF24comuni> f24comuni { get; set; } = new List<FF24comuni>();
        public List<FF24enti> f24enti { get; set; } = new List<FF24enti>();
        public List<FF24erario> f24erario { get; set; } = new List<FF24erario>();
        public List<FF24inail> f24inail { get; set; } = new List<FF24inail>();
        public List<FF24inp> f24Inps { get; set; } = new List<FF24inp>();
        public List<FF24regioni> f24regioni { get; set; } = new List<FF24regioni>();
        /// <summary>
        /// Receives the rows moved from ZTabPersonaliCes after deserialization.
        /// </summary>
        public List<ZTabPersonaliEx> ZTabPersonaliExes { get; set; } = new List<ZTabPersonaliEx>();
        public List<ZAnaDp> zAnaDp { get; set; } = new List<ZAnaDp>();
        public List<ZAnaFami> zAnaFami { get; set; } = new List<ZAnaFami>();
        public List<ZAnaIndirizzi> zAnaIndirizzi { get; set; } = new List<ZAnaIndirizzi>();
    }
}
