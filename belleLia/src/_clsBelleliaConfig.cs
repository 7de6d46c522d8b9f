/*
 * COM interface with two calls that each take one code, an application group or an application,
 * bound by dispatch IDs 0x6003000A and 0x6003000B.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{
    [Guid("42CF5440-0905-4AE7-8B28-EBCA69C6BD51")]
    [ComImport, TypeLibType((short) 0x10d0)]
    public interface _clsBelleliaConfig
    {
        [DispId(0x6003000A), MethodImpl(MethodImplOptions.InternalCall)]
        void HideAppGroup([In] gr_ApplicationGroupCode pviCode);
        [DispId(0x6003000B), MethodImpl(MethodImplOptions.InternalCall)]
        void HideApplication([In] gr_ApplicationCode pviCode);
    }
}
