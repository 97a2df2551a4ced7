/*
 * Class with only an empty parameterless constructor and no members.
 */
namespace BrisaLia;

public class Class1
{
    public Class1()
    {
    }
}
