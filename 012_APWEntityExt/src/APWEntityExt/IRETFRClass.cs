/*
 * Builds a fixed grid of eleven rows, one for each month from 1 to 11. Row n holds n twelfths of
 * ImportoBaseRidTFR as Riduzione and n/12 as Coefficiente. Every row is flagged as neither edited
 * nor loaded from the database.
 */
using SyriVio.Models;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    public class IRETFRGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [Key]
        public int Mese { set; get; }
        public Double? Riduzione { get; set; }
        public Double? Coefficiente { get; set; }
    }

    public class IRETFRClass
    {
        public Double ImportoBaseRidTFR = 309.87;

        public List<IRETFRGrid> CaricaTabella()
        {
            List<IRETFRGrid> listaDati = new List<IRETFRGrid>();

            for (int row=1;row<=11;row++)
            {
                // For row 3, Riduzione = 309.87 / 12 * 3 = 77.4675 and Coefficiente = 3/12 = 0.25.
                // Riga and Mese both take the loop counter.
                IRETFRGrid item = new IRETFRGrid()
                {
                    Modificata = false,
                    Riga = row,
                    DaDB = false,
                    Mese = row,
                    Riduzione = ImportoBaseRidTFR / 12.0d * row,
                    Coefficiente = ((1.0d / 12.0d) * row)
                };

                listaDati.Add(item);
            }

            return listaDati;
        }

    }
}
