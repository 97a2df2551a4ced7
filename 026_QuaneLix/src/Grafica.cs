using System;
using System.Drawing;

namespace QuaneLix
{
    public class Grafica
    {
        /// <summary>
        /// Converte un colore in una stringa (R,G,B)
        /// </summary>
        /// <param name="colore"></param>
        /// <returns></returns>
        public static string ColoreToString(Color colore)
        {
            return $"{colore.R},{colore.G},{colore.B}";
        }

        /// <summary>
        /// Converte una stringa ("XXX,XXX,XXX") in colore
        /// </summary>
        /// <param name="colore"></param>
        /// <returns></returns>
        public static Color ColoreFromString(string colore)
        { 
            string[] parti = colore.Split(',');

            return Color.FromArgb(int.Parse(parti[0]), int.Parse(parti[1]), int.Parse(parti[2]));
        }
    }
}
