/*
 * COM interface that manages point coordinates, property values keyed by enuBelleliaPropertyID,
 * and named project datasets through add and remove pairs, plus a check for whether a dataset
 * exists.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{
    [Guid("B7BDC8C9-D83C-4DEC-B598-372771F0F82F")]
    [ComImport, TypeLibType((short) 0x10d0)]
    public interface _clsComParameters
    {
        /// <summary>
        /// X and Y pass by reference, so the implementation can write values back to the caller. Z
        /// is optional and defaults to 0.0, so a 2D point sends 0.
        /// </summary>
        [DispId(0x60030010), MethodImpl(MethodImplOptions.InternalCall)]
        void AddPointCoors([In, Out] ref double pdXCoor, [In, Out] ref double pdYCoor, [In, Optional, DefaultParameterValue(0.0)] double pdZCoor);
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        void RemovePointCoors([In] double pdXCoor, [In] double pdYCoor, [In, Optional, DefaultParameterValue(0.0)] double pdZCoor);
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
        void AddProperty([In] enuBelleliaPropertyID piPropID, [In, MarshalAs(UnmanagedType.BStr)] string psPropertyValue);
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveProperty([In] enuBelleliaPropertyID piPropID);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall)]
        void AddProjectDataset([In, MarshalAs(UnmanagedType.BStr)] string psProjectName, [In, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] string psPointsList);
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveProjectDataset([In, MarshalAs(UnmanagedType.BStr)] string psProjectName);
        /// <summary>
        /// SpecialName marks this as the getter of an indexed property, read by project name.
        /// </summary>
        [DispId(0x68030005), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        bool get_ProjectDatasetExists([In, MarshalAs(UnmanagedType.BStr)] string psProjectName);
    }
}
