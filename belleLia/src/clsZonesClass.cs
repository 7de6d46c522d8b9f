/*
 * Imports a COM class with one method, List, reached through the _clsZones interface.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{

    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("69EFF340-3BD8-49D2-BD8E-42CF6C99014D")]
    public class clsZonesClass : _clsZones, clsZones
    {
        /// <summary>
        /// All three arguments are in/out, so each caller variable may be replaced.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809345)]
        public virtual extern void List([In][Out]ref int plNumZones, [In][Out]ref Array psNamesV, [In][Out]ref Array psDescV);
    }
}
