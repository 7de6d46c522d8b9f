using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{

    /// <summary>
    /// These numbers are passed across COM as they stand. The sequence skips 3, so the values
    /// cannot be treated as a plain count.
    /// </summary>
    [Guid("8734A7CA-23CC-4DC5-A1E6-28A8B83206E7")]
    public enum enuBelleliaProgramLevel
    {
        belleLiaLogs = 0,
        belleLiaLogsPlus = 1,
        belleLiaPro = 2,
        belleLiaScript = 4,
    }

    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("69EFF340-3BD8-49D2-BD8E-42CF6C99014D")]
    public class clsZonesClass : _clsZones, clsZones
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809345)]
        public virtual extern void List([In][Out]ref int plNumZones, [In][Out]ref Array psNamesV, [In][Out]ref Array psDescV);
    }

    [Guid("446B8C75-8224-44F0-AC2D-2E09C971FFFF")]
    public enum belleLiaCommandID
    {
        gc_CommandNone = 0,
        gc_ShowMessage = 1,
        gc_GetLibName = 710,
        gc_BelleliaVersion = 696,
    }

    [Guid("7199ACF5-9583-45F7-AF35-6C77412B5714")]
    public enum enuBelleliaReportTypes
    {
        /// <summary>
        /// With no explicit values, gr_Log is 0 and gr_Fence is 1, so reordering these members
        /// changes what the COM side receives.
        /// </summary>
        gr_Log,
        gr_Fence,
    }

    [Guid("29E42A05-A4FA-4BB7-87B8-74994E1F4ABF")]
    public enum enuBelleliaPropertyID
    {
        gp_File = 290,
        gp_Name = 110,
        //BMP
        gp_BMPColordepth = 520,
        /// <summary>
        /// Implicit values count on from the previous member, so this is 521. Inserting a member
        /// above it changes the number sent to the COM side.
        /// </summary>
        gp_BMPResolution,
        gp_BMPCrop = 528,
        gp_BMPScalePercent = 826,
        //PDF
        gp_PDFResolution = 750,
        /// <summary>
        /// Implicit values give 751 here, then 752 for gp_PDFBookmarkChild and 753 for
        /// gp_PDFPassword.
        /// </summary>
        gp_PDFBookmark,
        gp_PDFBookmarkChild,
        gp_PDFPassword,
        gp_PDFIndividualDataSets = 825,
        //LogToX
        gp_LogToPrinter = 633,
        gp_LogToPreview = 634,
        gp_LogToExport = 635,
    }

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
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027101)]
            [param: In]
            set;
        }

        [DispId(1745027100)]
        int CurrentRow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027100)]
            get;
        }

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

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DataValue([In] int plCol, [In] int plRow);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        void set_DataValue([In] int plCol, [In] int plRow, [In][MarshalAs(UnmanagedType.BStr)] string psDataValue);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027096)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DeletedRecordData([In][MarshalAs(UnmanagedType.BStr)] string psFieldName);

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

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027091)]
        int get_FieldCol([In][Out][MarshalAs(UnmanagedType.BStr)] ref string psFieldName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027090)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FieldLabel([In] short piPsField);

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

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027085)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ForeignKeyValues([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object pvFind);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809381)]
        void HideField([In][MarshalAs(UnmanagedType.BStr)] string pvsTable, [In][MarshalAs(UnmanagedType.BStr)] string pvsField, [In] bool pvbHide = false);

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

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ParentGridData([In][MarshalAs(UnmanagedType.BStr)] string psFieldName);

        [DispId(1745027080)]
        DAO.Recordset ParentRecord
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027080)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027078)]
        void set_ParentTableErrorField([In][Out][MarshalAs(UnmanagedType.BStr)] ref string psParentTableErrorField);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809387)]
        bool ReadingsListLoadFnB([In][MarshalAs(UnmanagedType.BStr)] string psName, [In][MarshalAs(UnmanagedType.BStr)] string psReadingsField, [In][Optional][MarshalAs(UnmanagedType.BStr)] string psNameField, [In] bool pbCompactOnSave = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027075)]
        void set_RefreshParent([In][Out] ref bool pbRefreshParent);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027075)]
        bool get_RefreshParent();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027074)]
        bool get_RowSaveFlag([In] int plRow);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027074)]
        void set_RowSaveFlag([In] int plRow, [In] bool lRowSaveFlag);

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

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027122)]
        grFieldValueStatus get_FieldValueStatus([In][MarshalAs(UnmanagedType.BStr)] string psFieldName, [In] int plRow, [In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string psSavedValue);
    }
}
