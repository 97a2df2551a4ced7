/*
 * Looks up rows of DUtentis in the ARCH database, either by login when Tipologia is "E" or by
 * fiscal code when it is "P", and turns each match into a LoginGrid row numbered from 1. The
 * context is opened for each call from the given connection string and disposed before the list is
 * returned as List<object>.
 */
using APWEntityARCH;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// One grid row per matched user; CaricaLogin never sets Modificata, so it stays false on every
    /// row it builds.
    /// </summary>
    public class LoginGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        public int CodErogante { get; set; }
        public string Email { get; set; }
        public bool CambioPWD { get; set; }
        public bool Validata { get; set; }

    }
    public class LoginClass
    {
        public List<object> CaricaLogin(string Email, string CodFisc, string Tipologia, string ConnStringARCH)
        {
            List<LoginGrid> listaLogin = new List<LoginGrid>();

            using (var context = new APWEntityARCH.APWARCH1Context(ConnStringARCH))
            {
                int riga = 1;
                // Any Tipologia other than "E" or "P" matches no case, so the method returns an
                // empty list.
                switch (Tipologia)
                {
                    // Login and Email are both passed through ToUpper, so the match ignores case;
                    // in this branch the Email column shows the code padded to three digits plus
                    // Rags, e.g. CodErogante 7 gives "007 - " followed by Rags.
                    case "E":
                        //cerco per Email
                        var utenti = context.DUtentis.Where(x => x.Login.ToUpper() == Email.ToUpper()).ToList();
                        if (utenti.Count > 0) // Verifica se la lista contiene elementi
                        {
                            foreach (var elm in utenti)
                            {
                                LoginGrid grd = new LoginGrid();
                                grd.Riga = riga++;
                                grd.DaDB = true;
                                grd.CodErogante = elm.CodErogante;
                                grd.Email = elm.CodErogante.ToString("000") + " - " + elm.Rags;
                                // Both flags are stored inverted: CambioPWD is true when CambioPwd
                                // is false, and Validata is true when DaVerificare is false.
                                grd.CambioPWD = elm.CambioPwd ? false : true;
                                grd.Validata = elm.DaVerificare ? false : true;
                                listaLogin.Add(grd);
                            }
                        }
                        break;
                    // Cofi must equal CodFisc exactly, with no case folding, and here the Email
                    // column holds the Login value instead of the code and Rags.
                    case "P":
                        //Cerco per CF
                        var cf = context.DUtentis.Where(x => x.Cofi == CodFisc).ToList();
                        if (cf.Count > 0) // Verifica se la lista contiene elementi
                        {
                            foreach (var elm in cf)
                            {
                                LoginGrid grd = new LoginGrid();
                                grd.Riga = riga++;
                                grd.DaDB = true;
                                grd.CodErogante = elm.CodErogante;
                                grd.Email = elm.Login;
                                grd.CambioPWD = elm.CambioPwd ? false : true;
                                grd.Validata = elm.DaVerificare ? false : true;
                                listaLogin.Add(grd);
                            }
                        }
                        break;

                }

            }
            return listaLogin.Cast<object>().ToList();

        }
    }
}
