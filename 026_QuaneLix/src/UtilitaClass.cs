using System;
using System.Diagnostics;

namespace QuaneLix
{
    public class UtilitaClass
    {
        /// <summary>
        /// Controlla se una stringa è un numero
        /// </summary>
        /// <param name="input"></param>
        /// <returns></returns>
        public static bool IsNumeric(string input)
        {
            if (double.TryParse(input, out double _))
                return true;

            return false;
        }

        /// <summary>
        /// Converte un numero di minuti in (HH:MM)
        /// </summary>
        /// <param name="minutes"></param>
        /// <returns></returns>
        public static string ConvertMinutesToHHMM(int minutes)
        {
            int hours = minutes / 60;
            int mins = minutes % 60;
            return $"{hours:D2}:{mins:D2}";
        }

        /// <summary>
        /// Apre una pagina web sul browser partendo dall'url
        /// </summary>
        /// <param name="url"></param>
        public static bool OpenWebPage(string url)
        {
            bool rVal = false;

            try
            {
                var psi = new ProcessStartInfo
                {
                    FileName = url,
                    UseShellExecute = true
                };
                Process.Start(psi);
                rVal = true;
            }
            catch (Exception)
            { }

            return rVal;
        }

        /// <summary>
        /// Comparatore Null o Dato in Sql (non funziona con all'interno IIF: NZ([PERIODO]) ... ritorna NaN perchè IIF ritorna un double e non un boolean)
        /// </summary>
        /// <param name="value">? = Valore</param>
        /// <param name="defaultValue">0 = Valore per imporre un valore graziato</param>
        /// <returns></returns>
        public static object Nz(object value, object defaultValue, bool trim = true)
        {
            object rVal = null;

            try
            {
                if (value != null && value is not DBNull)
                    rVal = value;
                else if (value is DateTime)
                {
                    if (defaultValue is DateTime)
                        rVal = defaultValue;
                    else
                        rVal = new DateTime(1900, 1, 1);
                }
                else if (value is int || value is double)
                    if (double.TryParse(defaultValue.ToString(), out double d))
                        rVal = d;
                    else
                        rVal = 0;
                else if (value is bool)
                    if (bool.TryParse(defaultValue.ToString(), out bool bo))
                        rVal = bo;
                    else
                        rVal = false;
                else
                    rVal = defaultValue;

                if (trim)
                {
                    if (rVal is string)
                    {
                        rVal = rVal.ToString().Trim();
                    }
                }
            }
            catch (Exception)
            { }

            return rVal;
        }

        /// <summary>
        /// Converti ore (05.15 = 5 ore e 15 minuti) in minuti (315)
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        public static int OreToMinuti(decimal d)
        {
            return (int)(Math.Floor(d) * 60 + (d - Math.Floor(d)) * 100);
        }

        /// <summary>
        /// Converti ore (05.15 = 5 ore e 15 minuti) in minuti (315)
        /// </summary>
        /// <param name="dt"></param>
        /// <returns></returns>
        public static int OreToMinuti(DateTime dt)
        {
            return (dt.Hour * 60 + dt.Minute);
        }

        /// <summary>
        /// Converti minuti (315) in ore (05.15 = 5 ore e 15 minuti)
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        public static decimal MinutiToOre(decimal d)
        {
            decimal ore = Math.Floor(d / 60);

            return (d - (ore * 60)) / 100 + ore;
        }

        /// <summary>
        /// Converte i minuti della giornata in TimeSpan. Può convertire minuti al  di fuori del range [00.00 - 23.59]
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        public static TimeSpan MinutiToTime(double d)
        {
            // "%" ritorna il resto
            return TimeSpan.FromMinutes(((d % (24 * 60)) + 24 * 60) % (24 * 60));
        }

        /// <summary>
        /// Emulazione check UtilitaClass.IfNZ
        /// </summary>
        /// <param name="value"></param>
        /// <returns></returns>
        public bool NonZero(object value)
        {
            try
            {
                // Gestione valore nullo
                if (value is null)
                    return false;

                // Gestisce valore DBNull e stringhe vuote
                if (value is DBNull || (string.IsNullOrWhiteSpace(value.ToString())))
                    return false;

                // Prova a convertire il valore in double (funziona con int, long, float, decimal, string numeriche, ecc.)
                if (double.TryParse(value.ToString(), out double valore))
                {
                    return valore != 0;
                }

                // Non è numerico ⇒ ritorna false
                return false;
            }
            catch
            {
                return false;
            }
        }
    }
}
