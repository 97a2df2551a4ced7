/*
 * Maps rows of dbo.T_TabCodContratti, keyed by IDRiga. Each row holds a Settore and a Codice, an
 * ntext Descrizione, the CNEL sector and code fields, and the Riferimenti, AttivazioneCodiceInps
 * and VersUltimaVariazione texts.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabCodContratti", Schema="dbo")]
    public class TTabCodContratti
    {
        [Key]
        [Column("IDRiga")]
        public int Idriga { get; set; }

        [StringLength(70)]
        public string? Settore { get; set; }

        [StringLength(10)]
        public string? Codice { get; set; }

        /// <summary>
        /// Descrizione uses ntext, so unlike the other text fields it has no length limit here.
        /// </summary>
        [Column(TypeName="ntext")]
        public string? Descrizione { get; set; }

        /// <summary>
        /// The Column attributes map SettoreCnel and CodiceCnel to the SettoreCNEL and CodiceCNEL
        /// column names, which differ from the property names only in letter case.
        /// </summary>
        [Column("SettoreCNEL")]
        [StringLength(255)]
        public string? SettoreCnel { get; set; }

        [Column("CodiceCNEL")]
        [StringLength(255)]
        public string? CodiceCnel { get; set; }

        [StringLength(255)]
        public string? Riferimenti { get; set; }

        [StringLength(255)]
        public string? AttivazioneCodiceInps { get; set; }

        [StringLength(255)]
        public string? VersUltimaVariazione { get; set; }
    }
}
