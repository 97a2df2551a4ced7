using System;
using System.Data.Common;
using System.Reflection;

namespace QuaneLix
{
    /// <summary>
    /// Classe per la gestione delle connessioni SQL + metodi di mapping
    /// </summary>
    public class Database
    {
        /// <summary>
        /// Crea la stringa di connessione al database SQL
        /// </summary>
        /// <param name="Server"></param>
        /// <param name="DB"></param>
        /// <param name="Username"></param>
        /// <param name="Password"></param>
        /// <returns></returns>
        public static string CreaConnectionString(string Server, string DB, string Username, string Password)
        {
            var builder = new DbConnectionStringBuilder();
            builder["Data Source"] = Server;
            builder["Initial Catalog"] = DB;
            builder["User ID"] = Username;
            builder["Password"] = Password;
            builder["TrustServerCertificate"] = "True";
            return builder.ConnectionString;
        }
        
        /// <summary>
        /// Imposta il valore di una proprietà di un oggetto a runtime
        /// </summary>
        /// <param name="obj"></param>
        /// <param name="propertyName"></param>
        /// <param name="value"></param>
        /// <exception cref="ArgumentException"></exception>
        public static void SetPropertyValue(object obj, string propertyName, string value)
        {
            try
            {
                // Ottieni il tipo dell'oggetto
                Type type = obj.GetType();

                // Ottieni la proprietà tramite il nome
                PropertyInfo property = type.GetProperty(propertyName);

                if (property != null && property.CanWrite)
                {
                    string propertyType = property.PropertyType.FullName.ToLower();

                    // Converte numeri <=> date in funzione del property type
                    if (propertyType.Contains("datetime"))
                    {
                        // Converti la stringa in DateTime
                        if (DateTime.TryParse(value, out DateTime dateValue))
                        {
                            property.SetValue(obj, dateValue); // Imposta la proprietà se l'input è una stringa
                        }
                        else if (int.TryParse(value, out int intValue)) // Imposta la proprietà se l'input è un integer
                        {
                            property.SetValue(obj, IntToDate(intValue));
                        }
                    }
                    else if(propertyType.Contains("int32"))
                    {
                        if (int.TryParse(value, out int intValue))
                        {
                            property.SetValue(obj, intValue); // Imposta la proprietà se l'input è una stringa
                        }
                    }
                    else
                    {
                        property.SetValue(obj, value == null ? null : Convert.ChangeType(value, Nullable.GetUnderlyingType(property.PropertyType) ?? property.PropertyType)); // Converte la stringa nel tipo della proprietà
                    }
                }
                else
                {
                    throw new ArgumentException("La proprietà non esiste o non è scrivibile.");
                }
            }
            catch (Exception)
            {
                throw;
            }
        }
        
        /// <summary>
        /// Restituisce il valore di una data proprietà di un oggetto sotto forma di string
        /// </summary>
        /// <param name="obj"></param>
        /// <param name="propertyName"></param>
        /// <param name="decimali"></param>
        /// <returns></returns>
        public static string GetPropertyValue(object obj, string propertyName, int? decimali)
        {
            string result = string.Empty;
            string stringaFormat = string.Empty;

            if(propertyName is not null)
            {
                PropertyInfo? property = obj.GetType().GetProperty(propertyName);

                if (property is not null)
                {
                    try
                    {
                        object? value = property.GetValue(obj);

                        if (value != null) 
                        {
                            if(decimali.HasValue)
                            {
                                stringaFormat = "0:0." + new string('0', decimali.Value);
                                stringaFormat = "{" + stringaFormat + "}";
                                result = string.Format(System.Globalization.CultureInfo.InvariantCulture, stringaFormat, value);
                            }
                            else
                            {
                                result = value.ToString();
                            }
                        }
                    }
                    catch(Exception)
                    { }
                }
            }

            return result;
        }

        /// <summary>
        /// Converte un int in DateTime (30 Dicembre 1899 + value GIORNI)
        /// </summary>
        /// <param name="value"></param>
        /// <returns></returns>
        private static DateTime IntToDate(int value)
        {
            DateTime origine = new DateTime(1900, 1, 1);
            return origine.AddDays(value - 2);
        }
    }
}
