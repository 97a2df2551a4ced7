/*
 * Holds extension helpers used by the table classes. SostituisciRighe replaces rows inside a
 * transaction on an APWCORRENTEContext; the SalvaTabella methods call it for their
 * delete-then-insert saves. Two mapping methods copy entities into DTO objects without touching
 * any database. DEErogante runs a stored procedure and hands back its output message, through
 * either a context it opens itself or one the caller supplies.
 */
using SyriVio.Models;
using EvmeLin.Models;
using System;
using System.Collections.Generic;
using System.Data;
using Microsoft.Data.SqlClient;
using SyriVio;
using Microsoft.EntityFrameworkCore;


namespace APWEntityExt
{
    /// <summary>
    /// Static, as C# requires for a class that declares extension methods.
    /// </summary>
    public static class ModelsExtensions
    {
        /// <summary>
        /// Deletes then inserts the rows as two saves of one context inside one transaction, so a
        /// failed insert brings the deleted rows back; the exception reaches the caller.
        /// </summary>
        public static void SostituisciRighe<T>(this APWCORRENTEContext db, IEnumerable<T> elimina, IEnumerable<T> aggiungi) where T : class
        {
            // BeginTransaction ties both SaveChanges calls to one database transaction. The
            // context must not already have a transaction open, or this call throws.
            using (var tr = db.Database.BeginTransaction())
            {
                // RemoveRange attaches detached instances in the Deleted state, so each DELETE
                // matches its row by the entity key alone; other property values do not decide
                // which row goes.
                db.Set<T>().RemoveRange(elimina);
                // Flushing the deletes before adding means the inserts below cannot collide with
                // rows that still hold the same key.
                db.SaveChanges();
                db.Set<T>().AddRange(aggiungi);
                // If this save throws, for example on a duplicate key, control leaves the using
                // block before Commit. Disposing the uncommitted transaction then rolls the
                // deletes back.
                db.SaveChanges();
                // Commit is reached only when both saves succeeded. With empty lists both saves
                // write nothing and the commit changes nothing.
                tr.Commit();
            }
        }

        /// <summary>
        /// Copies each property of the entity into a new FF24genDTO one to one, with no conversion
        /// or checks. A property added to either type stays at its default until it is added here.
        /// A null item throws NullReferenceException at the first property read.
        /// </summary>
        public static FF24genDTO TOFF24genDTO(this FF24gen item)
        {

            FF24genDTO returnItem = new FF24genDTO()
            {
                CodErogante = item.CodErogante,
                Peri = item.Peri,
                Cods = item.Cods,
                Azcr = item.Azcr,
                Azdi = item.Azdi,
                Azpr = item.Azpr,
                Azco = item.Azco,
                Azca = item.Azca,
                DaVe = item.DaVe,
                NuCc = item.NuCc,
                CoUf = item.CoUf,
                CoAt = item.CoAt,
                CoEn = item.CoEn,
                Firm = item.Firm,
                Casf = item.Casf,
                TotA = item.TotA,
                TotB = item.TotB,
                SalA = item.SalA,
                TotC = item.TotC,
                TotD = item.TotD,
                SalC = item.SalC,
                TotE = item.TotE,
                TotF = item.TotF,
                SalE = item.SalE,
                TotG = item.TotG,
                TotH = item.TotH,
                SalG = item.SalG,
                TotI = item.TotI,
                TotL = item.TotL,
                SalI = item.SalI,
                TotM = item.TotM,
                TotN = item.TotN,
                SalM = item.SalM,
                Sald = item.Sald,
                Euro = item.Euro,
                Detra = item.Detra,
                Cfcob = item.Cfcob,
                CodId = item.CodId,
                Idbanca = item.Idbanca,
                Idoperazione = item.Idoperazione,
                Sia = item.Sia, 
                Veic = item.Veic,
                Ravvedimento = item.Ravvedimento,
                CentriDiCosto = item.CentriDiCosto,
                Rateizzato = item.Rateizzato
            };

            return returnItem;
        }

        /// <summary>
        /// Same one-to-one copy, into a ZAnaDpDTO. The assignments do not follow numeric order
        /// (S26, S31 onward and N56 to N59 sit among other fields), so search the whole initializer
        /// before concluding that a property is missing.
        /// </summary>
        public static ZAnaDpDTO TOZAnaDpDTOO(this ZAnaDp item)
        {
            ZAnaDpDTO returnItem = new ZAnaDpDTO()
            {
                CodErogante = item.CodErogante,
                CodDipendente = item.CodDipendente,
                Flst = item.Flst,
                Cogd = item.Cogd,
                Nomd = item.Nomd,
                Indd = item.Indd,
                Cmre = item.Cmre,
                Pvre = item.Pvre,
                Capd = item.Capd,
                Coco = item.Coco,
                Indd31 = item.Indd31,
                
                Cmre31 = item.Cmre31,
                Pvre31 = item.Pvre31,
                Capd31 = item.Capd31,
                Coco31 = item.Coco31,                

                Inddap = item.Inddap,
                Cmreap = item.Cmreap,
                Pvreap = item.Pvreap,
                Capdap = item.Capdap,
                Cocoap = item.Cocoap,
                Indd31ap = item.Indd31ap,
                Cmre31ap = item.Cmre31ap,
                Pvre31ap = item.Pvre31ap,
                Capd31ap = item.Capd31ap,
                Coco31ap = item.Coco31ap,
                Cmre01as = item.Cmre01as,
                Pvre01as = item.Pvre01as,
                Coco01as = item.Coco01as,
                Cmna = item.Cmna,
                Pvna = item.Pvna,
                Cofi = item.Cofi,
                Doba = item.Doba,
                Fiba = item.Fiba,
                Tedi = item.Tedi,
                Pvla = item.Pvla,
                Ccon = item.Ccon,
                Tcon = item.Tcon,
                Mipa = item.Mipa,
                Cap1 = item.Cap1,
                Pev1 = item.Pev1,
                Cap2 = item.Cap2,
                Pev2 = item.Pev2,
                Ivad = item.Ivad,
                Maen = item.Maen,
                Nuff = item.Nuff,
                Nazi = item.Nazi,
                Enda = item.Enda,
                Enal = item.Enal,
                Cfcf = item.Cfcf,
                Decf = item.Decf,
                Nicf = item.Nicf,
                Dacf = item.Dacf,
                Erco = item.Erco,
                Erno = item.Erno,
                Erin = item.Erin,
                Ercr = item.Ercr,
                Erpr = item.Erpr,
                Erca = item.Erca,
                Ersx = item.Ersx,
                Ercn = item.Ercn,
                Erpn = item.Erpn,
                Ercf = item.Ercf,
                Erdn = item.Erdn,
                Cita = item.Cita,
                Pcf1 = item.Pcf1,
                Pcf2 = item.Pcf2,
                Pca1 = item.Pca1,
                Pca2 = item.Pca2,
                S01 = item.S01,
                S02 = item.S02,
                S03 = item.S03,
                S04 = item.S04,
                S05 = item.S05,
                S06 = item.S06,
                S07 = item.S07,
                S08 = item.S08,
                S09 = item.S09,
                S10 = item.S10,
                S11 = item.S11,
                S12 = item.S12,
                S13 = item.S13,
                S14 = item.S14,
                S15 = item.S15,
                S16 = item.S16,
                S17 = item.S17,
                S18 = item.S18,
                S19 = item.S19,
                S20 = item.S20,
                S21 = item.S21,
                S22 = item.S22,
                S23 = item.S23,
                S24 = item.S24,
                S25 = item.S25,
                S27 = item.S27,
                S28 = item.S28,
                S29 = item.S29,
                S30 = item.S30,
                D01 = item.D01,
                D02 = item.D02,
                D03 = item.D03,
                D04 = item.D04,
                D05 = item.D05,
                D06 = item.D06,
                D07 = item.D07,
                D08 = item.D08,
                D09 = item.D09,
                D10 = item.D10,
                N01 = item.N01,
                N02 = item.N02,
                N03 = item.N03,
                N04 = item.N04,
                N05 = item.N05,
                N06 = item.N06,
                N07 = item.N07,
                N08 = item.N08,
                N09 = item.N09,
                N10 = item.N10,
                N11 = item.N11,
                N12 = item.N12,
                N13 = item.N13,
                N14 = item.N14,
                N15 = item.N15,
                N16 = item.N16,
                N17 = item.N17,
                N18 = item.N18,
                N19 = item.N19,
                N20 = item.N20,
                N21 = item.N21,
                N22 = item.N22,
                N23 = item.N23,
                N24 = item.N24,
                N25 = item.N25,
                N26 = item.N26,
                N27 = item.N27,
                N28 = item.N28,
                N29 = item.N29,
                N30 = item.N30,
                N31 = item.N31,
                N32 = item.N32,
                N33 = item.N33,
                N34 = item.N34,
                N35 = item.N35,
                N36 = item.N36,
                N37 = item.N37,
                N38 = item.N38,
                N39 = item.N39,
                N40 = item.N40,
                N41 = item.N41,
                N42 = item.N42,
                N43 = item.N43,
                N44 = item.N44,
                N45 = item.N45,
                N46 = item.N46,
                N47 = item.N47,
                N48 = item.N48,
                N49 = item.N49,
                N50 = item.N50,
                N51 = item.N51,
                N52 = item.N52,
                N53 = item.N53,
                N54 = item.N54,
                N55 = item.N55,
                O1 = item.O1,
                O2 = item.O2,
                O3 = item.O3,
                O4 = item.O4,
                O5 = item.O5,
                M1 = item.M1,
                M2 = item.M2,
                Numa = item.Numa,
                O6 = item.O6,
                S31 = item.S31,
                S32 = item.S32,
                S33 = item.S33,
                S34 = item.S34,
                S35 = item.S35,
                O7 = item.O7,
                O8 = item.O8,
                O9 = item.O9,
                O10 = item.O10,
                O11 = item.O11,
                O12 = item.O12,
                O13 = item.O13,
                S36 = item.S36,
                O14 = item.O14,
                S37 = item.S37,
                S38 = item.S38,
                S39 = item.S39,
                S40 = item.S40,
                O15 = item.O15,
                S41 = item.S41,
                O16 = item.O16,
                N56 = item.N56,
                N57 = item.N57,
                N58 = item.N58,
                N59 = item.N59,
                S42 = item.S42,
                S43 = item.S43,
                S44 = item.S44,
                S45 = item.S45,
                S46 = item.S46,
                S47 = item.S47,
                S48 = item.S48,
                S49 = item.S49,
                S50 = item.S50,
                S51 = item.S51,
                S52 = item.S52,
                S53 = item.S53,
                Cabb = item.Cabb,
                Abib = item.Abib,
                S26 = item.S26,
                Nuco = item.Nuco,
                S54 = item.S54,
                S55 = item.S55,
                S56 = item.S56,
                S57 = item.S57,
                S58 = item.S58,
                Cnel = item.Cnel,
                S59 = item.S59,
                S60 = item.S60,
                S61 = item.S61,
                S62 = item.S62,
                S63 = item.S63,
                S64 = item.S64,
                S65 = item.S65,
                S66 = item.S66,
                S67 = item.S67,
                S68 = item.S68,
                S69 = item.S69,
                S70 = item.S70,
                CofiOld = item.CofiOld                
            };
            return returnItem;
        }

        public static string DEErogante(int CodErogante, string connectionString)
        {
            // Created before the try so its Value can still be read after the context is disposed.
            // The size of 255 caps the returned text at 255 characters.
            SqlParameter paramErrore = new SqlParameter("@Errore", System.Data.SqlDbType.NVarChar, 255);
            paramErrore.Direction = ParameterDirection.Output;

            try
            {
                using (var dc = new APWCORRENTEContext(connectionString))
                {
                    SqlParameter param1 = new SqlParameter("@Erog", System.Data.SqlDbType.Int);
                    param1.Value = CodErogante;

                    SqlParameter param2 = new SqlParameter("@CancellaParcelle", System.Data.SqlDbType.Int);
                    param2.Value = 1;

                    SqlParameter param3 = new SqlParameter("@NoRest", System.Data.SqlDbType.Int);
                    param3.Value = 0;

                    // exec passes these arguments by position, so their order must match the
                    // procedure's parameter list; the names only bind each placeholder to its
                    // SqlParameter. The out marker lets the procedure fill @Errore.
                    dc.Database.ExecuteSqlRaw("exec DE_EroganteEF @Erog, @CancellaParcelle, @NoRest, @Errore out", param1, param2, param3, paramErrore);
                }
            }
            catch (Exception ex)
            {
                Console.Write(ex.Message);
                return ex.Message;
            }

            // Reached only after the procedure ran, so Value holds the text it returned in
            // @Errore.
            return paramErrore.Value.ToString();
        }

        /// <summary>
        /// Same call on a context the caller owns; the context is neither created nor disposed
        /// here. The procedure runs on that context's connection and inside any transaction the
        /// caller has begun on it.
        /// </summary>
        public static string DEErogante(int CodErogante, APWCORRENTEContext dc)
        {
            SqlParameter paramErrore = new SqlParameter("@Errore", System.Data.SqlDbType.NVarChar, 255);
            paramErrore.Direction = ParameterDirection.Output;

            try
            {
                SqlParameter param1 = new SqlParameter("@Erog", System.Data.SqlDbType.Int);
                param1.Value = CodErogante;

                SqlParameter param2 = new SqlParameter("@CancellaParcelle", System.Data.SqlDbType.Int);
                param2.Value = 1;

                SqlParameter param3 = new SqlParameter("@NoRest", System.Data.SqlDbType.Int);
                param3.Value = 0;

                dc.Database.ExecuteSqlRaw("exec DE_EroganteEF @Erog, @CancellaParcelle, @NoRest, @Errore out", param1, param2, param3, paramErrore);
            }
            catch (Exception ex)
            {
                Console.Write(ex.Message);
                return ex.Message;
            }

            // As in the other overload, the output is read only after a call that did not throw.
            return paramErrore.Value.ToString();            
        }
    }
}
