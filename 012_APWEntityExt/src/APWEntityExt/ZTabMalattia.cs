/*
 * Reads, normalizes and writes ZTabMalattia case records and their daily ZTabMalattiaGiornaliera
 * rows, each method opening its own context from the connection string it is given and disposing
 * it before returning, so no state is kept between calls. CaricaSchemaScarico joins a case with
 * its matching record in a second database and uses reflection over ND/TN-prefixed properties to
 * build a grid of destination fields (DP or VM) with their values. AggiornaTipoCopertura casts a
 * List<object> back to MalattiaGiornalieraGrid, so it accepts the list CaricaMalattiaGiornaliera
 * returns, and saves only the rows flagged as modified. The loaders pass each record through
 * NzTabMalattia, so callers get empty strings and zeros in place of nulls.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using SyriVio;
using SyriVio.Models;
using EvmeLin;
using EvmeLin.Models;
using APWUtility;
using System.Reflection;
using Microsoft.EntityFrameworkCore;

namespace APWEntityExt
{

    public class ZTabMalattiaClass
    {

         /// <summary>
        /// Restituisce lo schema di scarico note della pratica
        /// </summary>
        /// <param name="CodErogante"></param>
        /// <param name="IDPratica"></param>
        /// <param name="ConnString"></param>
        /// <param name="ConnStringGen"></param>
        /// <returns></returns>
        public List<object> CaricaSchemaScarico(int CodErogante, int IDPratica, string ConnString, string ConnStringGen)
        {

            // Stays empty when the case or its matching record is not found, so the method then
            // returns an empty list, never null.
            List<MalattiaScaricoGrid> listaDati = new List<MalattiaScaricoGrid>();

            using (APWCORRENTEContext dbArch = new APWCORRENTEContext(ConnString))
            {
                // Only the first match on the pair (CodErogante, IDPratica) is used.
                var Pratica = dbArch.ZTabMalattia.FirstOrDefault(x => x.CodErogante == CodErogante && x.Idpratica == IDPratica);
                if (Pratica != null)
                {
                    // Carico tutte le decodifiche dei campi
                    CampiDPClass CampiDPTab = new CampiDPClass();
                    // Both lookup lists are loaded once, before the property loop, and are then
                    // searched in memory for each destination code.
                    List<ZCampiDp> Campi = CampiDPTab.CaricaTabella(CodErogante, ConnString);

                    VariantiMensiliClass CampiVMTab = new VariantiMensiliClass();
                    List<VMGrid> Campi3 = CampiVMTab.CaricaDescrizioniVM(CodErogante, ConnString);

                    // The second context reads from the database named by ConnStringGen, which is
                    // separate from the one used for the case.
                    using (APWGENContext dbGen = new APWGENContext(ConnStringGen))
                    {
                        // Rows are numbered from 1 in the order reflection returns the properties;
                        // the final sort by Tipo and Codice can leave these numbers out of
                        // sequence.
                        int riga = 1;
                        // Links the case to the record by the case's CodEvento (not its Idpratica)
                        // and TipoEvento, and only accepts a record whose FineEvento is 2.
                        TTabMalattiaGenN RecordGen = dbGen.TTabMalattiaGenNs.FirstOrDefault(x => x.Idpratica == Pratica.CodEvento &&
                                                                                                    (int)x.TipoEvento == Pratica.TipoEvento &&
                                                                                                    x.FineEvento == 2);
                        if(RecordGen != null)
                        {   
                            // Every public property of the record is examined, but only names
                            // starting with ND or TN, compared after ToUpper, produce rows.
                            var propertiesGen = RecordGen.GetType().GetProperties();

                            foreach (var propertyGen in propertiesGen)
                            {
                                var CampoGen = propertyGen.Name.ToUpper();
                                string tipoDest = string.Empty, descrDest = string.Empty;

                                if (CampoGen.StartsWith("ND") || CampoGen.StartsWith("TN"))
                                {
                                    int DestinazioneGen = 0;
                                    double ValoreGen = 0;
                                    // Stripping the two-letter prefix lets the same suffix address
                                    // the paired property on the case: a property named ND12 gives
                                    // suffix 12 and reads Nd12 from Pratica. Because the suffix
                                    // comes from the upper-cased name, any letters in it stay
                                    // upper case.
                                    var suffisso = CampoGen.Substring(2);

                                    if (CampoGen.StartsWith("ND"))
                                    {
                                        // ND properties must hold a double, which is truncated to
                                        // an int destination code: 12.7 becomes 12 and -3.9
                                        // becomes -3.
                                        DestinazioneGen = (int)(double)propertyGen.GetValue(RecordGen);
                                        // The case value is unboxed as a double and rounded to two
                                        // decimals, so 3.456 becomes 3.46.
                                        ValoreGen = Math.Round((double)Utilità.Nz(Utilità.GetProp(Pratica, "Nd" + suffisso), 0, true), 2);
                                    }
                                    else if (CampoGen.StartsWith("TN"))
                                    {
                                        DestinazioneGen = (int)propertyGen.GetValue(RecordGen);
                                        // TN values are unboxed as int, so rounding to zero
                                        // decimals leaves them whole and unchanged.
                                        ValoreGen = Math.Round((double)(int)Utilità.Nz(Utilità.GetProp(Pratica, "Tn" + suffisso), 0, true), 0);
                                    }

					                // The sign of the code chooses the target: a positive code is
					                // matched against Iddp in the DP fields, a negative one
					                // against Covo in the VM list using its absolute value (-15
					                // looks up 15), and zero produces no row.
					                if (DestinazioneGen > 0)
                                    {
                                        tipoDest = "DP";
                                        ZCampiDp CampoDp = Campi.FirstOrDefault(x => x.Iddp == DestinazioneGen);
                                        if (CampoDp != null) descrDest = CampoDp.Deco;
                                    }
					                else if (DestinazioneGen < 0)
					                {
						                tipoDest = "VM";
						                VMGrid CampoVm = Campi3.FirstOrDefault(x => x.Covo == Math.Abs(DestinazioneGen));
						                if (CampoVm != null) descrDest = CampoVm.Devo;
					                }

                                    // A row is still added when no description was found, because
                                    // only tipoDest decides; Descrizione then stays empty.
                                    if (tipoDest != string.Empty)
                                    {
                                        MalattiaScaricoGrid dataElement = new MalattiaScaricoGrid();
                                        dataElement.Riga = riga++;
                                        dataElement.DaDB = true;
                                        dataElement.CodErogante = Pratica.CodErogante;
                                        dataElement.IDPratica = Pratica.Idpratica;
                                        dataElement.CodDipendente = Pratica.CodDipendente;
                                        dataElement.Tipo = tipoDest;
                                        // Codice is stored as a positive number for both kinds,
                                        // since Tipo already records which list the code belongs
                                        // to.
                                        dataElement.Codice = Math.Abs(DestinazioneGen);
                                        dataElement.Descrizione = descrDest;
                                        dataElement.Valore = ValoreGen;
                                        // Only VM rows are marked with operation I; DP rows get an
                                        // empty string.
                                        dataElement.Operazione = tipoDest == "VM" ? "I" : "";

                                        listaDati.Add(dataElement);
                                    }
                                }


                            }

                        }

                    }


                }
            }

            // Sorted by kind and then by code, and cast to object for callers that take an untyped
            // list.
            return listaDati.OrderBy(x => x.Tipo).ThenBy(x => x.Codice).Cast<object>().ToList();
        }


        /// <summary>
        /// Restituisce il dettaglio di ogni singolo giorno della malattia con il relativo tipo di copertura
        /// </summary>
        /// <param name="CodErogante"></param>
        /// <param name="IDPraticaIniziale"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public List<object> CaricaMalattiaGiornaliera(int CodErogante, int IDPraticaIniziale, string ConnString)
        {

            List<MalattiaGiornalieraGrid> listaDati = new List<MalattiaGiornalieraGrid>();

            using (APWCORRENTEContext dbArch = new APWCORRENTEContext(ConnString))
            {
                int riga = 1;

                // ToList reads all of the origin case's days before the loop; with no OrderBy, the
                // rows keep whatever order the database returns.
                foreach (var rec in dbArch.VwTabMalattiaGiornalieras.Where(x => x.CodErogante == CodErogante && x.IdpraticaOrigine == IDPraticaIniziale).ToList())
                {
                    MalattiaGiornalieraGrid dataElement = new MalattiaGiornalieraGrid();
                    dataElement.Riga = riga++;
                    dataElement.DaDB = true;
                    dataElement.CodErogante = rec.CodErogante;
                    dataElement.IDPratica = rec.Idpratica;
                    dataElement.Data = rec.Data;
                    dataElement.CodDipendente = rec.CodDipendente;
                    dataElement.TipoCoperturaGiorno = rec.TipoCoperturaGiorno;
                    // The origin case is carried into IdpraticaIniziale, which
                    // AggiornaTipoCopertura writes back to the table.
                    dataElement.IdpraticaIniziale = rec.IdpraticaOrigine;
                    // Diversi marks days whose stored coverage type differs from the calculated
                    // one.
                    dataElement.Diversi = rec.TipoCoperturaGiorno != rec.TipoCoperturaGiornoCalc;

                    listaDati.Add(dataElement);
                }

            }

            return listaDati.Cast<object>().ToList();
        }
        /// <summary>
        /// Aggiorna i dati del dettaglio della malattia
        /// </summary>
        /// <param name="listaDati"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public bool AggiornaTipoCopertura(List<object> listaDati, string ConnString)
        {
            var Esito = false;
            List<ZTabMalattiaGiornaliera> listaAgg = new List<ZTabMalattiaGiornaliera>();

            try
            {
                using (APWCORRENTEContext dbArch = new APWCORRENTEContext(ConnString))
                {

                    // Every element must be a MalattiaGiornalieraGrid, because the cast runs over
                    // the whole list before the filter; any other element makes the cast throw.
                    foreach (var riga in listaDati.Cast<MalattiaGiornalieraGrid>().ToList().Where(x => x.Modificata == true))
                    {
                        // Each row becomes a new, detached entity; UpdateRange marks all its
                        // mapped properties as modified, so the update writes the values copied
                        // here and the defaults of any property not set.
                        ZTabMalattiaGiornaliera record = new ZTabMalattiaGiornaliera()
                        {
                            CodErogante = riga.CodErogante,
                            Idpratica = riga.IDPratica,
                            Data = riga.Data,
                            CodDipendente = riga.CodDipendente,
                            TipoCoperturaGiorno = riga.TipoCoperturaGiorno,
                            IdpraticaIniziale = riga.IdpraticaIniziale
                        };
                        listaAgg.Add(record);
                    }
                    // With no modified rows, SaveChanges has nothing to write and Esito still
                    // becomes true.
                    dbArch.ZTabMalattiaGiornalieras.UpdateRange(listaAgg);
                    dbArch.SaveChanges();

                    Esito = true;
                }
            }
            catch (Exception)
            {
                throw;
            }


            return Esito;
        }

        /// <summary>
        /// Restituisce l'ultima pratica calcolata
        /// </summary>
        /// <param name="CodErogante"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public int MaxIDPratica(int CodErogante, string ConnString)
        {
            int IDPratica = 0;

            using (APWCORRENTEContext db = new APWCORRENTEContext(ConnString))
            {
                // The cast to int? makes Max return null instead of throwing when there are no
                // rows, and GetValueOrDefault turns that null into 0.
                IDPratica = db.ZTabMalattia.Where(x => x.CodErogante == CodErogante).Max(x => (int?)x.Idpratica).GetValueOrDefault();
            }

            return IDPratica;
        }
        /// <summary>
        /// Controlla se ci sono delle pratiche collegate alla pratica 
        /// </summary>
        /// <param name="CodErogante"></param>
        /// <param name="IDPratica"></param>
        /// <param name="CodDipendente"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public bool EsistenzaPraticaCollegata(int CodErogante, int IDPratica, int CodDipendente, string ConnString)
        {
            var Esito = false;

            using (APWCORRENTEContext dbArch = new APWCORRENTEContext(ConnString))
            {
                // A case counts as linked when its Tn28 holds IDPratica for the same CodErogante
                // and employee; any count of one or more gives true.
                Esito = dbArch.ZTabMalattia.Count(x => x.CodErogante == CodErogante &&
                                                            x.Tn28 == IDPratica &&
                                                            x.CodDipendente == CodDipendente) != 0;                                                             
            }

            return Esito;
        }

        #region tab Malattia


        /// <summary>
        /// Sostituisce i campi NULL con "" se di tipo stringa o 0 se di tipo NUMERICO nella classe ZTabMalattia
        /// </summary>
        /// <param name="record">classe contente il record da analizzare</param>
        /// <returns></returns>
        public ZTabMalattium NzTabMalattia(ZTabMalattium record)
        {
            // A null record is returned unchanged.
            if (record != null)
            {
                // Reflection covers every public property; non-nullable value types, DateTime? and
                // reference types other than string are left as they are.
                foreach (var item in typeof(ZTabMalattium).GetProperties())
                {

                    if (item.PropertyType == typeof(string) && item.GetValue(record) == null)
                    {
                        item.SetValue(record, "");
                    }

                    Type underlyingType = Nullable.GetUnderlyingType(item.PropertyType);
                    // Nullable primitives such as int?, short? or double? get zero converted to
                    // their own type; a null bool? becomes false, since zero converts to false.
                    if (underlyingType != null && underlyingType.IsPrimitive && item.GetValue(record) == null)
                    {
                        object val = Convert.ChangeType(0, underlyingType);
                        item.SetValue(record, val);
                    }
                    // Decimal is not a primitive type in .NET, so nullable decimals need this
                    // separate branch.
                    if (underlyingType == typeof(decimal) && item.GetValue(record) == null)
                    {
                        item.SetValue(record, 0m);
                    }
                }
            }


            return record;

        }

        /// <summary>
        /// Carica il singolo record di tab malattia
        /// </summary>
        /// <param name="CodErogante"></param>
        /// <param name="IDPratica"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public ZTabMalattium CaricaMalattia(int CodErogante, int IDPratica, string ConnString)
        {
            var record = new ZTabMalattium();

            using (APWCORRENTEContext db = new APWCORRENTEContext(ConnString))
            {
                // First throws InvalidOperationException when no case matches; Include loads the
                // case's daily rows together with it.
                record = db.ZTabMalattia.Include(p => p.ZTabMalattiaGiornalieras).First(x => x.CodErogante.Equals(CodErogante) && x.Idpratica.Equals(IDPratica));
                record = NzTabMalattia(record);

            }

            return record;
        }
        /// <summary>
        /// Carica il  record di tab malattia relativo alla pratica precedente
        /// </summary>
        /// <param name="CodErogante"></param>
        /// <param name="CodDipendente"></param>
        /// <param name="CFis"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public ZTabMalattium CaricaMalattiaPrec(int CodErogante, int CodDipendente, string CFis, string ConnString)
        {
            var record = new ZTabMalattium();
            using (APWCORRENTEContext db = new APWCORRENTEContext(ConnString))
            {
                // The open case is the one with FineEvento 0, cast to Int16 to match the column
                // type; First throws when none exists, and with several matches it takes whichever
                // the database returns first.
                record = db.ZTabMalattia.First(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente) && x.Cfis.Equals(CFis) && x.FineEvento.Equals((Int16)0));
                record = NzTabMalattia(record);
            }

            return record;
        }

        /// <summary>
        /// Restituisce l'utlimo evento della malattia
        /// </summary>
        /// <param name="CodErogante"></param>
        /// <param name="CodDipendente"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public ZTabMalattium CaricaUltimaMalattia(int CodErogante, int CodDipendente, string ConnString)
        {
            var record = new ZTabMalattium();
            try
            {
                using (APWCORRENTEContext db = new APWCORRENTEContext(ConnString))
                {
                    // The highest case ID is taken as the latest; when none exists, null is
                    // returned, and errors are written to the console and rethrown.
                    record = db.ZTabMalattia.OrderByDescending(x => x.Idpratica).FirstOrDefault(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente));
                    record = NzTabMalattia(record);
                }
            }
            catch (Exception ex)
            {
                Console.WriteLine(ex.Message);
                throw;
            }

            return record;
        }

        /// <summary>
        /// Salva il record ZTabMalattia
        /// </summary>
        /// <param name="Record"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public bool SalvaMalattia(ZTabMalattium Record, string ConnString)
        {
            var Esito = false;
            using (APWCORRENTEContext db = new APWCORRENTEContext(ConnString))
            {
                // Update attaches the record, and any related entities reachable from it, to this
                // new context, so the record need not come from the same context.
                db.ZTabMalattia.Update(Record);
                db.SaveChanges();
                // True is set only after SaveChanges succeeds; a failure throws instead of
                // returning false.
                Esito = true;
            }
            return Esito;
        }

        /// <summary>
        /// Elimina il record ZTabMalattia
        /// </summary>
        /// <param name="Record"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public bool EliminaMalattia(ZTabMalattium Record, string ConnString)
        {
            var Esito = false;
            using (APWCORRENTEContext db = new APWCORRENTEContext(ConnString))
            {
                // Remove deletes by key, so the record must carry the key of an existing row; if
                // no row is deleted, SaveChanges throws.
                db.ZTabMalattia.Remove(Record);
                db.SaveChanges();
                Esito = true;
            }
            return Esito;
        }

        /// <summary>
        /// Inserisce il nuovo record di ZTabMalattia
        /// </summary>
        /// <param name="Record"></param>
        /// <param name="ConnString"></param>
        /// <returns></returns>
        public bool InserisciMalattia(ZTabMalattium Record, string ConnString)
        {
            var Esito = false;
            using (APWCORRENTEContext db = new APWCORRENTEContext(ConnString))
            {
                // Add marks the record, and any new related entities reachable from it, for
                // insertion.
                db.ZTabMalattia.Add(Record);
                db.SaveChanges();
                Esito = true;
            }
            return Esito;
        }

        #endregion

    }

}
