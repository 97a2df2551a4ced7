/*
 * Extends ZAnaDp with a lookup that reads a public property's value by its name through
 * reflection.
 */
using SyriVio.Models;
using System.ComponentModel.DataAnnotations;
using System.Reflection;

namespace APWEntityExt
{
    public class ZAnaDpDTO : ZAnaDp
    { 
        public object APRestituisciCampo(string NomeCampo)
        {
            // Returned when the name matches no property or reading it fails.
            object apValore = string.Empty;
            try
            {

                // Case-sensitive match on public properties.
                PropertyInfo propertyInfo = this.GetType().GetProperty(NomeCampo);

                if (propertyInfo != null)
                {
                    apValore = propertyInfo.GetValue(this);
                }
            }
            catch
            {

            }
            return apValore;
        }
    }
}
