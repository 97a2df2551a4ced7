using System;
using System.Collections.Generic;
using System.Linq;
using System.IO;
using System.Xml;
using Microsoft.VisualBasic.CompilerServices;

namespace ZenteFen
{
    public sealed class Main
    {
        /// <summary>
        /// Rebuilt by CaricaListaErrori on every IntegraFile call. IntegraFile picks messages by
        /// index, so the order of the Add calls must not change.
        /// </summary>
        public static List<string> errori;

        /// <summary>
        /// Esegue l'integrazione del file U-Emens principale con i dati presenti nel file secondario
        /// </summary>
        /// <param name="PercorsoFilePrincipale">Percorso completo del file UNIEMENS principale</param>
        /// <param name="PercorsoFileSecondario">Percorso completo del file UNIEMENS secondario</param>
        /// <param name="PercorsoDestinazione">Percorso di destinazione (il default è Path.\Modificati)</param>
        /// <param name="NomeFile">Nome del file uniemens (il default è "U_" + Nome del file principale)</param>
        /// <returns>Testo dell'errore se l'operazione termina in errore, altrimenti vuota</returns>
        public static string IntegraFile(string PercorsoFilePrincipale, string PercorsoFileSecondario, string PercorsoDestinazione = "", string NomeFile = "")
        {
            var MessErrore = "";
            XmlDocument xmlA = new XmlDocument();
            XmlDocument xmlB = new XmlDocument();
            XmlNodeList nodiA_Azienda = null;
            XmlNodeList nodiB_Azienda = null;
            XmlNodeList nodiA_PosContributiva = null;
            XmlNodeList nodiB_PosContributiva = null;
            XmlNodeList nodiB_DenunciaIndividuale = null;

            bool PercCreata = false;
            Int32 T1 = -1;
            Int32 T2 = -1;

            try
            {
                // Loaded first, so the error checks below can index into the list.
                CaricaListaErrori();
                //Verifica del percorso del file principale
                if (File.Exists(PercorsoFilePrincipale) == false)
                {
                    MessErrore = errori[1];
                }
                else
                {
                    if (NomeFile == "")
                    {
                        // For "C:\Dati\gen.xml" the output name becomes "U_gen.xml".
                        NomeFile = "U_" + PercorsoFilePrincipale.Split('\\').Last();
                    }

                    if (PercorsoDestinazione == "")
                    {
                        // The default folder is the main file's folder plus "Modificati": for
                        // "C:\Dati\gen.xml" the name is 7 characters, so 8 are cut including the
                        // backslash, giving "C:\Dati\Modificati". Only '\' is treated as a
                        // separator.
                        PercorsoDestinazione = PercorsoFilePrincipale.Substring(0, PercorsoFilePrincipale.Length - (PercorsoFilePrincipale.Split('\\').Last().Length + 1)) + @"\" + "Modificati";
                        // Only the default folder is created here; a caller-supplied destination
                        // is never created and must already exist, otherwise errori[3] is
                        // returned.
                        PercCreata = true;
                    }
                }

                //Verifica del percorso del file secondario
                if (MessErrore == "" && File.Exists(PercorsoFileSecondario) == false)
                {
                    MessErrore = errori[2];
                }

                //Creazione del percorso di destinazione
                if (MessErrore == "" && PercCreata)
                {
                    Directory.CreateDirectory(PercorsoDestinazione);
                }

                //Verifica del percorso di destinazione
                if (MessErrore == "" && Directory.Exists(PercorsoDestinazione) == false)
                {
                    MessErrore = errori[3];
                }

                //Finalmente Carico il file e controllo l'uguaglianza del CF mittente
                if (MessErrore == "")
                {
                    // Loading happens only after both paths and the destination are validated.
                    // Malformed XML throws and its message is returned.
                    xmlA.Load(PercorsoFilePrincipale);
                    xmlB.Load(PercorsoFileSecondario);

                    if (ConfrontoCFMittente(xmlA, xmlB))
                    {
                        //Carica i nodi aziendali
                        nodiA_Azienda = xmlA.SelectNodes("//Azienda");
                        nodiB_Azienda = xmlB.SelectNodes("//Azienda");

                        //Se ci sono nodi aziendali, allora procedi con l'integrazione, altrimenti ignora.
                        if (nodiB_Azienda.Count > 0)
                        {
                            for (int w = 0; w <= (nodiB_Azienda.Count - 1); w++)
                            {
                                //Viene confrontato il nodo corrente del file secondario con i nodi del file principale
                                //per capire se l'azienda risulta tra quelle già presenti.
                                T1 = ConfrontoAzienda(nodiB_Azienda[w], nodiA_Azienda);
                                if (T1 > -1)
                                {
                                    //Esiste l'azienda quindi carica i nodi posizioniContributive
                                    nodiA_PosContributiva = nodiA_Azienda[T1].SelectNodes("PosContributiva");
                                    // Positions are taken from the secondary company w and
                                    // compared by Matricola against those of the main company at
                                    // T1.
                                    nodiB_PosContributiva = nodiB_Azienda[w].SelectNodes("PosContributiva");

                                    for (int k = 0; k <= (nodiB_PosContributiva.Count - 1); k++)
                                    {
                                        T2 = ConfrontoMatricola(nodiB_PosContributiva[k], nodiA_PosContributiva);

                                        if (T2 > -1)
                                        {
                                            nodiB_DenunciaIndividuale = nodiB_PosContributiva[k].SelectNodes("DenunciaIndividuale");

                                            for (int v = 0; v <= (nodiB_DenunciaIndividuale.Count - 1); v++)
                                            {
                                                //Se la matricola esiste allora inserisce solo la denuncia individuale
                                                xmlA = AggiungiDenunciaIndividuale(xmlA, T1, T2, nodiB_DenunciaIndividuale[v]);
                                            }

                                            xmlA = AggiornaDenunciaAziendale(xmlA, nodiB_Azienda[w], T1, T2);

                                        }
                                        else
                                        {
                                            //Se la matricola non esiste allora inserisce tutta la posizione contributiva
                                            xmlA = AggiungiPosContributiva(xmlA, T1, nodiB_PosContributiva[k]);
                                        }
                                    }
                                }
                                else
                                {
                                    //Se l'azienda non esiste la inserisce interamente
                                    xmlA = AggiungiAzienda(xmlA, nodiB_Azienda[w]);
                                }

                                // Each pass replaces xmlA, so the next pass takes its companies again from the current document.
                                nodiA_Azienda = xmlA.SelectNodes("//Azienda");

                            }

                            xmlA.CreateXmlDeclaration("1.0", "UTF-8", "no");
                            // The output path is the destination folder joined with NomeFile,
                            // using a backslash.
                            xmlA.Save(PercorsoDestinazione + @"\" + NomeFile);
                        }
                        else
                        {
                            MessErrore = errori[5];
                        }
                    }
                    else
                    {
                        MessErrore = errori[4];
                    }
                }
            }
            catch (Exception ex)
            {
                // Any exception inside the merge becomes the returned message, so callers get a
                // string rather than an exception.
                MessErrore = ex.Message;
            }

            // An empty string means success and the merged file was saved.
            return MessErrore;
        }

        /// <summary>
        /// Aggiunge un nodo azienda non presente nel file principale
        /// </summary>
        private static XmlDocument AggiungiAzienda(XmlDocument fileA, XmlNode xmlNode)
        {
            XmlNode newNode;

            XmlNode root = fileA.DocumentElement;

            newNode = fileA.ImportNode(xmlNode, true);
            root.AppendChild(newNode);

            XmlDocument fileA_aggiornato = new XmlDocument();
            // Every Aggiungi/Aggiorna method returns a new document reparsed from the root's
            // OuterXml, so the caller must reassign it. Node lists taken before the call keep
            // pointing into the previous document, and nodes outside the root element are not
            // carried over.
            fileA_aggiornato.LoadXml(root.OuterXml);
            return fileA_aggiornato;
        }

        public static XmlDocument PUB_AggiungiAzienda(XmlDocument fileA, XmlNode xmlNode)
        {
            return AggiungiAzienda(fileA, xmlNode);
        }

        /// <summary>
        /// Aggiunge un nodo posizioneContributiva ad un nodo azienda
        /// </summary>
        private static XmlDocument AggiungiPosContributiva(XmlDocument fileA, int t1, XmlNode nodoB_PosContributiva)
        {
            XmlNode newNode;

            XmlNode root = fileA.DocumentElement;
            newNode = fileA.ImportNode(nodoB_PosContributiva, true);

            root.SelectNodes("//Azienda")[t1].AppendChild(newNode);

            XmlDocument fileA_aggiornato = new XmlDocument();
            fileA_aggiornato.LoadXml(root.OuterXml);
            return fileA_aggiornato;
        }

        public static XmlDocument PUB_AggiungiPosContributiva(XmlDocument fileA, int t1, XmlNode nodoB_PosContributiva)
        {
            return AggiungiPosContributiva(fileA, t1, nodoB_PosContributiva);
        }

        /// <summary>
        /// Aggiunge un nodo denunciaIndividuale ad un nodo posizioneContributiva
        /// </summary>
        private static XmlDocument AggiungiDenunciaIndividuale(XmlDocument fileA, int t1, int t2, XmlNode nodoB_DenunciaIndividuale)
        {
            XmlNode newNode;

            XmlNode root = fileA.DocumentElement;
            newNode = fileA.ImportNode(nodoB_DenunciaIndividuale, true);

            root.SelectNodes("//Azienda")[t1].SelectNodes("PosContributiva")[t2].AppendChild(newNode);


            XmlDocument fileA_aggiornato = new XmlDocument();
            fileA_aggiornato.LoadXml(root.OuterXml);
            return fileA_aggiornato;
        }

        public static XmlDocument PUB_AggiungiDenunciaIndividuale(XmlDocument fileA, int t1, int t2, XmlNode nodoB_DenunciaIndividuale)
        {
            return AggiungiDenunciaIndividuale(fileA, t1, t2, nodoB_DenunciaIndividuale);
        }

        /// <summary>
        /// Riscrive la denuncia aziendale aggiornandone i conteggi della quadratura
        /// </summary>
        private static XmlDocument AggiornaDenunciaAziendale(XmlDocument fileA, XmlNode nodoFileB_Azienda, int t1, int t2)
        {
            XmlNode newNode;

            XmlNode root = fileA.DocumentElement;
            XmlNode nodoFileA_DenAziendale = null;
            XmlNode nodoFileB_DenAziendale = null;

            nodoFileA_DenAziendale = fileA.DocumentElement.SelectNodes("//Azienda")[t1].SelectNodes("PosContributiva")[t2].SelectSingleNode("DenunciaAziendale");
            nodoFileB_DenAziendale = nodoFileB_Azienda.SelectNodes("PosContributiva")[ConfrontoMatricola(fileA.DocumentElement.SelectNodes("//Azienda")[t1].SelectNodes("PosContributiva")[t2], nodoFileB_Azienda.SelectNodes("PosContributiva"))].SelectSingleNode("DenunciaAziendale");

            // The company declaration is detached and later re-appended, so it ends up as the last
            // child of the position, after any declarations appended earlier.
            root.SelectNodes("//Azienda")[t1].SelectNodes("PosContributiva")[t2].RemoveChild(nodoFileA_DenAziendale);

            // This counts only the DenunciaIndividuale nodes under this position.
            nodoFileA_DenAziendale.SelectSingleNode("DatiQuadraturaRetrContr").SelectSingleNode("NumDenIndiv").InnerText = Convert.ToString(fileA.DocumentElement.SelectNodes("//Azienda")[t1].SelectNodes("PosContributiva")[t2].SelectNodes("DenunciaIndividuale").Count);
            // The totals are summed as integers, for example 1500 in the main file plus 250 in the
            // secondary gives 1750. Text that is not an integer throws, and the message is
            // returned by IntegraFile.
            nodoFileA_DenAziendale.SelectSingleNode("DatiQuadraturaRetrContr").SelectSingleNode("TotaleADebito").InnerText = Convert.ToString(Conversions.ToInteger(nodoFileA_DenAziendale.SelectSingleNode("DatiQuadraturaRetrContr").SelectSingleNode("TotaleADebito").InnerText) + Conversions.ToInteger(nodoFileB_DenAziendale.SelectSingleNode("DatiQuadraturaRetrContr").SelectSingleNode("TotaleADebito").InnerText));
            nodoFileA_DenAziendale.SelectSingleNode("DatiQuadraturaRetrContr").SelectSingleNode("TotaleACredito").InnerText = Convert.ToString(Conversions.ToInteger(nodoFileA_DenAziendale.SelectSingleNode("DatiQuadraturaRetrContr").SelectSingleNode("TotaleACredito").InnerText) + Conversions.ToInteger(nodoFileB_DenAziendale.SelectSingleNode("DatiQuadraturaRetrContr").SelectSingleNode("TotaleACredito").InnerText));

            // The detached node is imported again before it is appended back under the same
            // position.
            newNode = fileA.ImportNode(nodoFileA_DenAziendale, true);
            root.SelectNodes("//Azienda")[t1].SelectNodes("PosContributiva")[t2].AppendChild(newNode);


            XmlDocument fileA_aggiornato = new XmlDocument();
            fileA_aggiornato.LoadXml(root.OuterXml);
            return fileA_aggiornato;
        }

        public static XmlDocument PUB_AggiornaDenunciaAziendale(XmlDocument fileA, XmlDocument fileB, int t1, int t2)
        {
            return AggiornaDenunciaAziendale(fileA, fileB.DocumentElement.SelectNodes("//Azienda")[ConfrontoAzienda(fileA.DocumentElement.SelectNodes("//Azienda")[t1], fileB.DocumentElement.SelectNodes("//Azienda"))], t1, t2);
        }

        /// <summary>
        /// Confronta se i CF mittente del file principale e del file secondario sono uguali
        /// </summary>
        /// <param name="filePrincipale">Documento principale</param>
        /// <param name="fileSecondario">Documento secondario</param>
        /// <returns>True se i CF mittente sono uguali</returns>
        private static bool ConfrontoCFMittente(XmlDocument filePrincipale, XmlDocument fileSecondario)
        {
            XmlNodeList CFmittente_fileA = null;
            XmlNodeList CFmittente_fileB = null;
            bool Uguali = false;

            try
            {

                //Se il tag CFMittente esiste allora procedi a prenderne il valore, altrimenti restituisci vuoto
                if (!(filePrincipale.InnerXml.IndexOf("CFMittente") == -1))
                {
                    CFmittente_fileA = filePrincipale.GetElementsByTagName("CFMittente");
                }

                //Se il tag CFMittente esiste allora procedi a prenderne il valore, altrimenti restituisci vuoto
                if (!(fileSecondario.InnerXml.IndexOf("CFMittente") == -1))
                {
                    CFmittente_fileB = fileSecondario.GetElementsByTagName("CFMittente");
                }

                //Se i codici fiscali non sono vuoti allora dicci se sono uguali o meno.
                if (CFmittente_fileA != null && CFmittente_fileB != null)
                {
                    // Only the first CFMittente of each file is compared.
                    if (CFmittente_fileA.Item(0).InnerText == CFmittente_fileB.Item(0).InnerText)
                    {
                        Uguali = true;
                    }
                }

                return Uguali;
            }
            catch (Exception)
            {
                // Any failure, such as an empty element list, counts as "different" and leads to
                // errori[4].
                return Uguali;
            }
        }

        public static bool PUB_ConfrontoCFMittente(XmlDocument filePrincipale, XmlDocument fileSecondario)
        {
            return ConfrontoCFMittente(filePrincipale, fileSecondario);
        }

 

        private static int ConfrontoAzienda(XmlNode nodoB, XmlNodeList nodiA_Azienda)
        {
            Int32 T1 = -1;
            string AnnoMeseDenuncia = "";
            string CFAzienda = "";
            int i = 0;

            try
            {
                // With no companies in the main file this returns -1 without reading nodoB, so the
                // company is appended whole.
                if (nodiA_Azienda.Count > 0)
                {
                    //Preleva l'anno mese dall'azienda in confronto 
                    AnnoMeseDenuncia = nodoB["AnnoMeseDenuncia"].InnerText;

                    //Preleva il CFAzienda dall'azienda in confronto
                    CFAzienda = nodoB["CFAzienda"].InnerText;

                    //Ciclo sui nodi Azienda del file principale in cerca di un trovamento
                    while ((i < nodiA_Azienda.Count - 1) | T1 == -1)
                    {
                        // A company matches only when both the year-month and CFAzienda are equal.
                        if (AnnoMeseDenuncia == nodiA_Azienda[i]["AnnoMeseDenuncia"].InnerText & CFAzienda == nodiA_Azienda[i]["CFAzienda"].InnerText)
                        {
                            T1 = i;
                        }

                        i++;
                    }

                }

                return T1;
            }
            catch (Exception)
            {
                // A missing AnnoMeseDenuncia or CFAzienda child throws here and yields -1, which
                // the caller treats as a company to add in full.
                return T1;
            }

        }

        public static bool PUB_ConfrontoAzienda(XmlNode nodoB, XmlNodeList nodiA_Azienda)
        {
            // Public wrappers expose the private steps. The comparison wrappers reduce the index
            // to found or not found.
            return ConfrontoAzienda(nodoB, nodiA_Azienda) > -1;
        }

        /// <summary>
        /// Confronta il nodo del file secondario con i nodi posizioneContributiva del file principale
        /// </summary>
        /// <param name="nodoB">nodo B da confrontare</param>
        /// <param name="nodoA_PosContributiva">nodi Azienda/posContributiva nel file principale</param>
        private static int ConfrontoMatricola(XmlNode nodoB, XmlNodeList nodoA_PosContributiva)
        {
            Int32 T1 = -1;
            string Matricola = "";
            int i = 0;

            try
            {
                // With no positions in the main file the result is -1 and the whole position is
                // copied.
                if (nodoA_PosContributiva.Count > 0)
                {
                    Matricola = nodoB["Matricola"].InnerText;

                    while ((i < nodoA_PosContributiva.Count - 1) | T1 == -1)
                    {
                        if (Matricola == nodoA_PosContributiva[i]["Matricola"].InnerText)
                        {
                            T1 = i;
                        }

                        i++;
                    }
                }

                return T1;
            }
            catch (Exception)
            {
                // A missing Matricola child also yields -1, so the whole position is added.
                return T1;
            }

        }

        public static bool PUB_ConfrontoMatricola(XmlNode nodoB, XmlNodeList nodoA_PosContributiva)
        {
            return ConfrontoMatricola(nodoB, nodoA_PosContributiva) > -1;
        }

        private static void CaricaListaErrori()
        {
            errori = new List<string>();

            // Index 0 is never used by IntegraFile; indices 1 to 5 are the messages it returns.
            errori.Add("Errore generico");
            errori.Add("Il percorso indicato per il file principale non è corretto.");
            errori.Add("Il percorso indicato per il file secondario non è corretto.");
            errori.Add("Il percorso indicato per il file di destinazione non è corretto.");
            errori.Add("I Codici Fiscale dei mittenti non corrispondono");
            errori.Add("Non sono presenti nodi azienda nel file secondario");
            
        }

    }
}
