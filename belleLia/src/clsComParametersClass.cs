/*
 * Creatable COM class that gathers inputs of three kinds: point coordinates, properties keyed by
 * enuBelleliaPropertyID, and project datasets named by project. Every member is extern and
 * InternalCall, so no body runs in managed code; each call goes through COM interop to the object
 * by its DISPID. Adds and removes come in pairs for each kind, and get_ProjectDatasetExists takes
 * the same project name as the dataset calls.
 */
#pragma warning disable 1591

namespace belleLia
{
    /// <summary>
    /// With ClassInterfaceType.None no class interface is exposed, so the members are reached
    /// through _clsComParameters and clsComParameters; FCanCreate together with ComImport lets new
    /// create the COM object for this GUID.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("8835FED9-16AF-4A2B-9974-FB8D93B61EB2")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class clsComParametersClass : belleLia._clsComParameters, belleLia.clsComParameters
    {

        /// <summary>
        /// X and Y are ref with In and Out, so literals cannot be passed and the call may write
        /// back to them; Z is optional and goes as 0 when omitted, e.g. AddPointCoors(ref x, ref y)
        /// sends pdZCoor = 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809360)]
        public virtual extern void AddPointCoors([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double pdXCoor, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double pdYCoor, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0d)] double pdZCoor);

        /// <summary>
        /// Here X and Y go by value, unlike AddPointCoors, so constants can be passed; an omitted Z
        /// is sent as 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809361)]
        public virtual extern void RemovePointCoors([System.Runtime.InteropServices.InAttribute()] double pdXCoor, [System.Runtime.InteropServices.InAttribute()] double pdYCoor, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0d)] double pdZCoor);

        /// <summary>
        /// Properties are keyed by enuBelleliaPropertyID, and each value is passed as a BSTR
        /// string, whatever the property's type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809362)]
        public virtual extern void AddProperty([System.Runtime.InteropServices.InAttribute()] belleLia.enuBelleliaPropertyID piPropID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string psPropertyValue);

        /// <summary>
        /// Takes only the enuBelleliaPropertyID, the same key AddProperty uses, so no value is
        /// passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809363)]
        public virtual extern void RemoveProperty([System.Runtime.InteropServices.InAttribute()] belleLia.enuBelleliaPropertyID piPropID);

        /// <summary>
        /// The project name and the optional points list both travel as BSTRs; the list may be left
        /// out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809364)]
        public virtual extern void AddProjectDataset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string psProjectName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute("")] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string psPointsList);

        /// <summary>
        /// Names the dataset by project name alone, the same key AddProjectDataset and
        /// get_ProjectDatasetExists take.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809365)]
        public virtual extern void RemoveProjectDataset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string psProjectName);

        /// <summary>
        /// SpecialName and the get_ prefix make this the getter of a COM property with one
        /// argument, which C# cannot use as a property, so it is called as a method with the
        /// project name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1745027077)]
        public virtual extern bool get_ProjectDatasetExists([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string psProjectName);
    }
}
