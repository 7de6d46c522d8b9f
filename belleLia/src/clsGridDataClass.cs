/*
 * Declares the runtime COM class behind clsGridData and _clsGridData, so the grid's COM object can
 * be handled as one .NET type. DispIds are written here in hex and in the interface in decimal,
 * and they match for every member declared in both; for example, 0x6803001b is 1745027099, the
 * value the interface gives DataArray. ComSourceInterfaces names belleLia.__clsGridData as the
 * event source, and GetProject at the end is the event raised from it. Some parameters here are
 * named p0, p1 or p2, so named arguments differ from those used with the interface.
 */
namespace belleLia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM-imported runtime class: every member is an extern stub that the runtime forwards to the
    /// COM object. A get_/set_ pair sharing a DispId is the getter and setter of one COM property,
    /// so the pair must keep the same DispId.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("388CF826-49B6-4062-80DE-29AB059DB1AF")]
    [ComSourceInterfaces("belleLia.__clsGridData\0\0")]
    public class clsGridDataClass : _clsGridData, clsGridData, __clsGridData_Event
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6803001b)]
        public virtual extern Array get_DataArray();
        /// <summary>
        /// Column comes before row here and in set_DataValue; swapping the arguments addresses a
        /// different cell without raising an error.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030019)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DataValue([In] int plCol, [In] int plRow);
        /// <summary>
        /// 0x68030018 is 1745027096, the DispId the interface declares for this member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030018)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DeletedRecordData([In, MarshalAs(UnmanagedType.BStr)] string psFieldName);
        /// <summary>
        /// The field name goes by reference, so pass a string variable, which the call may
        /// overwrite.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030013)]
        public virtual extern int get_FieldCol([In, Out, MarshalAs(UnmanagedType.BStr)] ref string psFieldName);
        /// <summary>
        /// 0x68030012 is 1745027090; get_FieldName below sits one lower, at 0x68030011.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030012)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_FieldLabel([In] short piPsField);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030011)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_FieldName([In] short piPsField);
        /// <summary>
        /// 0x68030032 is 1745027122, far above the neighbouring property DispIds but equal to the
        /// interface's value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030032)]
        public virtual extern grFieldValueStatus get_FieldValueStatus([In, MarshalAs(UnmanagedType.BStr)] string psFieldName, [In] int plRow, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string psSavedValue);
        /// <summary>
        /// pvFind is marshalled as a VARIANT in both directions, so the value in the caller's
        /// variable may be replaced.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6803000d)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ForeignKeyValues([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvFind);
        /// <summary>
        /// Returns a BSTR looked up by field name alone.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ParentGridData([In, MarshalAs(UnmanagedType.BStr)] string psFieldName);
        /// <summary>
        /// Shares 0x68030003 with set_RefreshParent further down, as the getter of the same
        /// property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030003)]
        public virtual extern bool get_RefreshParent();
        /// <summary>
        /// Reads a row-level flag by row index alone; set_RowSaveFlag shares 0x68030002.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030002)]
        public virtual extern bool get_RowSaveFlag([In] int plRow);
        /// <summary>
        /// The array goes by reference as a SAFEARRAY, so the caller's variable can be rebound to a
        /// different array after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6803001b)]
        public virtual extern void set_DataArray([In, Out] ref Array p0);
        /// <summary>
        /// The value parameter is named p2 here but psDataValue in clsGridData, so a named argument
        /// must match whichever type the call goes through.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030019)]
        public virtual extern void set_DataValue([In] int plCol, [In] int plRow, [In, MarshalAs(UnmanagedType.BStr)] string p2);
        /// <summary>
        /// The flag is passed by reference, so a local variable is required rather than a literal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030003)]
        public virtual extern void set_RefreshParent([In, Out] ref bool p0);
        /// <summary>
        /// The flag goes by value and is named p1, unlike lRowSaveFlag in the interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030002)]
        public virtual extern void set_RowSaveFlag([In] int plRow, [In] bool p1);
        /// <summary>
        /// 0x60030023 is 1610809379, the interface's DispId for ForceRefresh.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030023)]
        public virtual extern void ForceRefresh();
        /// <summary>
        /// A call that passes only the table and field sends false for pvbHide.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030025)]
        public virtual extern void HideField([In, MarshalAs(UnmanagedType.BStr)] string pvsTable, [In, MarshalAs(UnmanagedType.BStr)] string pvsField, [In] bool pvbHide = false);
        /// <summary>
        /// Passing only the group name sends true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030026)]
        public virtual extern void HideGroup([In, MarshalAs(UnmanagedType.BStr)] string pvsGroupName, [In] bool pvbHide = true);
        /// <summary>
        /// Passing only the name sends true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030027)]
        public virtual extern void HideTable([In, MarshalAs(UnmanagedType.BStr)] string pvsName, [In] bool pvbHide = true);
        /// <summary>
        /// 0x6003002b is 1610809387; psNameField is optional without a default, and pbCompactOnSave
        /// defaults to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003002b)]
        public virtual extern bool ReadingsListLoadFnB([In, MarshalAs(UnmanagedType.BStr)] string psName, [In, MarshalAs(UnmanagedType.BStr)] string psReadingsField, [In, MarshalAs(UnmanagedType.BStr), Optional] string psNameField, [In] bool pbCompactOnSave = true);
        /// <summary>
        /// Declared without a matching getter, so the value cannot be read back through this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x68030006)]
        public virtual extern void set_ParentTableErrorField([In, Out, MarshalAs(UnmanagedType.BStr)] ref string psParentTableErrorField);

        // Properties
        [DispId(0x6803001d)]
        [IndexerName("CellColor")]
        public virtual extern int this[[In] int plCol, [In] int plRow] { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803001d)] set; }
        /// <summary>
        /// 0x6803001c is 1745027100; no setter is declared, so the current row is read-only here.
        /// </summary>
        [DispId(0x6803001c)]
        public virtual extern int CurrentRow { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803001c)] get; }
        /// <summary>
        /// The getter and setter both use 0x68030015, which is 1745027093.
        /// </summary>
        [DispId(0x68030015)]
        public virtual extern int ErrorCol { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030015)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030015)] set; }
        /// <summary>
        /// 0x68030014, one below ErrorCol, is 1745027092.
        /// </summary>
        [DispId(0x68030014)]
        public virtual extern int ErrorRow { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030014)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030014)] set; }
        /// <summary>
        /// Returns a short, the same type as the field position taken by get_FieldLabel and
        /// get_FieldName.
        /// </summary>
        [DispId(0x68030010)]
        public virtual extern short FirstVisibleFieldPs { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030010)] get; }
        /// <summary>
        /// Read-write; 0x6803000f is 1745027087.
        /// </summary>
        [DispId(0x6803000f)]
        public virtual extern bool ForceSave { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000f)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000f)] set; }
        /// <summary>
        /// Read-only; 0x6803000b is 1745027083.
        /// </summary>
        [DispId(0x6803000b)]
        public virtual extern bool IsManualEntryMode { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000b)] get; }
        /// <summary>
        /// The DAO Recordset comes back as an interface pointer; 0x68030008 is 1745027080.
        /// </summary>
        [DispId(0x68030008)]
        public virtual extern DAO.Recordset ParentRecord { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030008)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// 0x68030000 is 1745027072, the lowest of the 0x6803 DispIds in this class.
        /// </summary>
        [DispId(0x68030000)]
        public virtual extern string TableName { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030000)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// 0x68030035 is 1745027125, far above its neighbours but equal to the interface's value.
        /// </summary>
        [DispId(0x68030035)]
        public virtual extern int CurrentCol { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030035)] get; }

        // Events
        public virtual extern event __clsGridData_GetProjectEventHandler GetProject;
    }
}
