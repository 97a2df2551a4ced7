/*
 * Declares an empty public class with no members or behavior.
 */
namespace SyriVio
{
    public class Class1
    {
    }
}
