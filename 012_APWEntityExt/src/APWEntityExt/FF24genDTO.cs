/*
 * FF24gen with a MemberwiseClone copy that shares any referenced objects.
 */
using SyriVio.Models;

namespace APWEntityExt
{
    public class FF24genDTO : FF24gen
    {
        public FF24genDTO ShallowCopy()
        {
            return (FF24genDTO)this.MemberwiseClone();
        }
    }
}
