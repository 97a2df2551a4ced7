/*
 * Contract that turns raw text and a registration date string into an Album.
 */
using LabelCopyParser.Core.Models;

public interface ILabelCopyParser
{
    Album Parse(string text, string DataRegistrazione);
}
