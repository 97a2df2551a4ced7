/*
 * Maps dbo.T_TabEmensTipoRapp, keyed by a Codice string of up to 50 characters, with a Descri text
 * and a separate nullable Id.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabEmensTipoRapp", Schema="dbo")]
    public class TTabEmensTipoRapp
    {
        [Key]
        [StringLength(50)]
        public string Codice { get; set; } 

        [StringLength(255)]
        public string? Descri { get; set; }

        /// <summary>
        /// Id is not part of the key and may be null.
        /// </summary>
        [Column("ID")]
        public int? Id { get; set; }
    }
}
