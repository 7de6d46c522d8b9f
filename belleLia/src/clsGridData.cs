/*
 * Declares the hidden COM interface through which .NET code reads and edits the grid's cells,
 * fields, error position, parent data and save flags; clsGridDataClass implements it, and each
 * call is forwarded to the COM object. Properties that take arguments appear as get_ and set_
 * methods, while properties without arguments are C# properties whose accessors carry the
 * property's DispId. Parameters marked ref travel both ways, so callers must pass variables that
 * the call may overwrite. Strings cross as BSTRs, arrays as System.Array and the parent record as
 * a DAO interface pointer.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{

    /// <summary>
    /// FHidden keeps the interface out of type browsers, and ComConversionLoss records that some
    /// type library detail was lost when it was imported.
    /// </summary>
    [ComImport()]
    [Guid("4206ECF2-8480-4151-9473-E17A50DEAED3")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComConversionLoss()]
    public interface clsGridData
    {
        /// <summary>
        /// The order of members in this interface sets their slots in the COM vtable, so moving,
        /// adding or removing one shifts every later call onto the wrong method. This indexer has a
        /// setter only, and IndexerName makes it appear as CellColor rather than Item.
        /// </summary>
        [DispId(1745027101)]
        [IndexerName("CellColor")]
        int this[[In] int plCol, [In] int plRow]
        {
            // No getter is declared, so .NET code can set a cell colour by column and row but
            // cannot read it back.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027101)]
            [param: In]
            set;
        }

        /// <summary>
        /// Read-only, like CurrentCol declared near the end of the interface.
        /// </summary>
        [DispId(1745027100)]
        int CurrentRow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027100)]
            get;
        }

        /// <summary>
        /// The returned System.Array declares no element type or bounds, so callers should read its
        /// rank and bounds rather than assume a zero-based layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027099)]
        Array get_DataArray();

        /// <summary>
        /// This shares DispId 1745027099 with get_DataArray because the two are the get and put
        /// halves of one COM property. The same pairing applies to DataValue, RefreshParent and
        /// RowSaveFlag, so each pair must keep one DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027099)]
        void set_DataArray([In][Out] ref Array pvDataArray);

        /// <summary>
        /// Column comes before row, and the cell value always comes back as a BSTR string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DataValue([In] int plCol, [In] int plRow);

        /// <summary>
        /// Takes the column, then the row, then the new value, which crosses as a BSTR string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        void set_DataValue([In] int plCol, [In] int plRow, [In][MarshalAs(UnmanagedType.BStr)] string psDataValue);

        /// <summary>
        /// Looks up by field name alone; no argument chooses which deleted record is read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027096)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DeletedRecordData([In][MarshalAs(UnmanagedType.BStr)] string psFieldName);

        /// <summary>
        /// A read-write int, unlike the read-only CurrentRow and CurrentCol.
        /// </summary>
        [DispId(1745027093)]
        int ErrorCol
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027093)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027093)]
            [param: In]
            set;
        }

        /// <summary>
        /// The row counterpart of ErrorCol, also readable and writable.
        /// </summary>
        [DispId(1745027092)]
        int ErrorRow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027092)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027092)]
            [param: In]
            set;
        }

        /// <summary>
        /// The field name is passed by reference, so it needs a string variable, and that variable
        /// may hold a different value after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027091)]
        int get_FieldCol([In][Out][MarshalAs(UnmanagedType.BStr)] ref string psFieldName);

        /// <summary>
        /// The position is a short, the same type as FirstVisibleFieldPs, so that value can be
        /// passed here without conversion.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027090)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FieldLabel([In] short piPsField);

        /// <summary>
        /// Takes the same short field position as get_FieldLabel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027089)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FieldName([In] short piPsField);

        [DispId(1745027088)]
        short FirstVisibleFieldPs
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027088)]
            get;
        }

        /// <summary>
        /// Takes no arguments and returns nothing, so a failure surfaces as a COM exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809379)]
        void ForceRefresh();
        
        [DispId(1745027087)]
        bool ForceSave
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027087)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027087)]
            [param: In]
            set;
        }

        /// <summary>
        /// pvFind is an optional VARIANT passed both ways, so the object the caller holds may be
        /// replaced by the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027085)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ForeignKeyValues([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object pvFind);

        /// <summary>
        /// pvbHide defaults to false here but to true in HideGroup and HideTable, so HideField(t,
        /// f) with two arguments passes false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809381)]
        void HideField([In][MarshalAs(UnmanagedType.BStr)] string pvsTable, [In][MarshalAs(UnmanagedType.BStr)] string pvsField, [In] bool pvbHide = false);

        /// <summary>
        /// Calling with only the group name passes true and hides the group.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809382)]
        void HideGroup([In][MarshalAs(UnmanagedType.BStr)] string pvsGroupName, [In] bool pvbHide = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809383)]
        void HideTable([In][MarshalAs(UnmanagedType.BStr)] string pvsName, [In] bool pvbHide = true);
    
        [DispId(1745027083)]
        bool IsManualEntryMode
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027083)]
            get;
        }

        /// <summary>
        /// Keyed by field name and returned as a BSTR string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ParentGridData([In][MarshalAs(UnmanagedType.BStr)] string psFieldName);

        /// <summary>
        /// Returns a DAO Recordset as a COM interface pointer, and no setter is declared.
        /// </summary>
        [DispId(1745027080)]
        DAO.Recordset ParentRecord
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027080)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Only a setter is declared, and its argument is passed by reference, so a string variable
        /// is required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027078)]
        void set_ParentTableErrorField([In][Out][MarshalAs(UnmanagedType.BStr)] ref string psParentTableErrorField);

        /// <summary>
        /// Returns a bool; psNameField is optional with no declared default, while pbCompactOnSave
        /// defaults to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809387)]
        bool ReadingsListLoadFnB([In][MarshalAs(UnmanagedType.BStr)] string psName, [In][MarshalAs(UnmanagedType.BStr)] string psReadingsField, [In][Optional][MarshalAs(UnmanagedType.BStr)] string psNameField, [In] bool pbCompactOnSave = true);

        /// <summary>
        /// Here the setter is declared before the getter, the reverse of the order used for
        /// DataArray and DataValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027075)]
        void set_RefreshParent([In][Out] ref bool pbRefreshParent);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027075)]
        bool get_RefreshParent();

        /// <summary>
        /// Indexed by row only, so the flag belongs to a whole row rather than a cell.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027074)]
        bool get_RowSaveFlag([In] int plRow);

        /// <summary>
        /// The flag is passed by value, unlike set_RefreshParent, so a literal can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027074)]
        void set_RowSaveFlag([In] int plRow, [In] bool lRowSaveFlag);

        /// <summary>
        /// Read-only, so the table name cannot be changed through this interface.
        /// </summary>
        [DispId(1745027072)]
        string TableName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027072)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Declared after TableName, this member keeps its vtable slot by position even though its
        /// DispId is far out of sequence.
        /// </summary>
        [DispId(1745027125)]
        int CurrentCol
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027125)]
            get;
        }

        /// <summary>
        /// psSavedValue is optional and in/out with an empty-string default, so a variable passed
        /// here may come back holding a different value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027122)]
        grFieldValueStatus get_FieldValueStatus([In][MarshalAs(UnmanagedType.BStr)] string psFieldName, [In] int plRow, [In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string psSavedValue);
    }
}
