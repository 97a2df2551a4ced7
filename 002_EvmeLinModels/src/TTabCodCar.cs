/*
 * Maps dbo.T_TabCodCar with the same shape as TTabCausaCong: an int Codice key and a Descrizione
 * of up to 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabCodCar", Schema="dbo")]
    public class TTabCodCar
    {
        [Key]
        public int Codice { get; set; }

        [StringLength(255)]
        public string? Descrizione { get; set; }
    }
}
