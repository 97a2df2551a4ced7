/*
 * Converts DateOnly and DateOnly? values for Newtonsoft.Json. It writes yyyy-MM-dd text and reads
 * any text that DateTime.Parse accepts.
 */
using Newtonsoft.Json;
using System;

namespace SyriVio
{
    public class DateOnlyJsonConverter : JsonConverter
    {
        public override bool CanConvert(Type objectType)
        {
            return objectType == typeof(DateOnly) || objectType == typeof(DateOnly?);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            // A JSON null gives null for DateOnly?, but DateOnly.MinValue for plain DateOnly.
            if (reader.Value == null)
                return objectType == typeof(DateOnly?) ? null : DateOnly.MinValue;

            // Parsing uses the current culture and drops any time of day. Text that cannot be
            // parsed throws FormatException.
            return DateOnly.FromDateTime(DateTime.Parse(reader.Value.ToString()!));
        }

        public override void WriteJson(JsonWriter writer, object? value, JsonSerializer serializer)
        {
            if (value == null)
            {
                writer.WriteNull();
                return;
            }

            writer.WriteValue(((DateOnly)value).ToString("yyyy-MM-dd"));
        }
    }
}
