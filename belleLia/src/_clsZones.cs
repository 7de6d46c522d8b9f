/*
 * Imported COM interface for listing zones: one call to List returns a count plus two untyped
 * arrays, one of names and one of descriptions.
 */
#pragma warning disable 1591

namespace belleLia
{
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Runtime.InteropServices.GuidAttribute("BD0BEACD-088F-4942-88A3-8C433D4370D5")]
    public interface _clsZones
    {

        /// <summary>
        /// Each argument is ref and marked In and Out, so pass variables that the call may
        /// overwrite.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        void List([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int plNumZones, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref System.Array psNamesV, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref System.Array psDescV);
    }
}
