/*
 * Dispatch-only COM interface with one method, DispId 1, that passes a DAO Database by reference;
 * __clsGridData_SinkHelper implements it to receive GetProject calls.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{
    [Guid("6DF26FDC-7A35-4C9F-874F-A502BE72CD59")]
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType((short) 0x1090)]
    public interface __clsGridData
    {
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetProject([In, Out, MarshalAs(UnmanagedType.Interface)] ref DAO.Database prdbProject);
    }
}
