/*
 * Declares a COM interface through which managed code calls an object implemented outside .NET. It
 * covers alignment coordinate conversion, file, folder and pick-list dialogs, project and library
 * table lookups, surface and area queries, report variables and several status flags. Because it
 * is marked ComImport, no member has a managed body: the runtime routes each call to the COM
 * object, marshaling strings as BSTRs and copying in/out reference parameters both ways. Callers
 * obtain an instance through COM rather than with new. Sub-objects such as the configuration, grid
 * data, soil class and zones are read from that same instance.
 */
namespace belleLia {
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// The GUID is the interface identifier the runtime asks the COM object for; changing it makes
    /// casts to this interface fail. TypeLibType 16 is the TypeLibTypeFlags.FHidden value.
    /// </summary>
    [Guid("35956C0B-9956-43AD-B763-389D77BA14BF")]
    [TypeLibType(((short)(16)))]
    [ComImport()]
    public interface clsBelleliaRulesData {
        
        /// <summary>
        /// The northing and easting come back through the ref parameters. These are also sent in,
        /// so callers must initialise them before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        void AlignmentCoorFromStaOff([In()] [MarshalAs(UnmanagedType.BStr)] string psAlignmentName, [In()] double pdStation, [In()] double pdOffset, [In()] [Out()] ref double pdNorth, [In()] [Out()] ref double pdEast);
        
        /// <summary>
        /// The inverse of AlignmentCoorFromStaOff: station and offset are written back through the
        /// in/out ref parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        void AlignmentStaOffFromCoor([In()] [MarshalAs(UnmanagedType.BStr)] string psAlignmentName, [In()] double pdNorth, [In()] double pdEast, [In()] [Out()] ref double pdStation, [In()] [Out()] ref double pdOffset);
        
        [DispId(1745027097)]
        bool BatchMode {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027097)]
            get;
        }
        
        /// <summary>
        /// Only a setter is declared, so managed code can assign this flag but never read it back.
        /// Owner, CancelChanges and ExternalLaunchWindowHandle are write-only in the same way.
        /// </summary>
        [DispId(1745027096)]
        bool CancelCommand {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027096)]
            [param: In()]
            set;
        }
        
        [DispId(1745027095)]
        short CurrentApplication {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027095)]
            get;
        }
        
        [DispId(1745027094)]
        short CurrentCommand {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027094)]
            get;
        }
        
        /// <summary>
        /// Returned as a DAO Database interface pointer, so callers work with it through the DAO
        /// object model.
        /// </summary>
        [DispId(1745027092)]
        DAO.Database CurrentProject {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027092)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        void EndProgram();
        
        /// <summary>
        /// All three parameters are optional: omitted strings are sent as empty BSTRs and the
        /// window style defaults to 2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809374)]
        void ExecuteProgram([In()] [MarshalAs(UnmanagedType.BStr)] string psCommandLine = "", [In()] [MarshalAs(UnmanagedType.BStr)] string psApplication = "", [In()] short piWindowStyle = 2);
        
        /// <summary>
        /// C# allows only one indexer per type, so this parameterised property is exposed as an
        /// indexer read as obj[table, field]. IndexerName gives it the metadata name FieldCaption.
        /// </summary>
        [DispId(1745027089)]
        [IndexerName("FieldCaption")]
        string this[[In()] [MarshalAs(UnmanagedType.BStr)] string psTableName, [In()] [MarshalAs(UnmanagedType.BStr)] string psFieldName] {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027089)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The selected files come back in psFilesSelectedList, which is also passed in, while the
        /// bool is the method's own result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809375)]
        bool FileDialogFnB([In()] [MarshalAs(UnmanagedType.BStr)] string psDialogTitle, [In()] [MarshalAs(UnmanagedType.BStr)] string psFilter, [In()] [MarshalAs(UnmanagedType.BStr)] string psDftExtension, [In()] [MarshalAs(UnmanagedType.BStr)] string psInitFolder, [In()] [MarshalAs(UnmanagedType.BStr)] string psFileSpec, [In()] FileFlags plFlags, [In()] belleLiaFileAction piAction, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psFilesSelectedList);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809376)]
        bool FolderDialogFnB([In()] [MarshalAs(UnmanagedType.BStr)] string pvsDialogTitle, [In()] [MarshalAs(UnmanagedType.BStr)] string pvsInitFolder, [In()] [MarshalAs(UnmanagedType.BStr)] string pvsFilter, [In()] FileFlags pvlFlags, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string prsFolderSelected);
        
        /// <summary>
        /// Parameterised properties other than the indexer cannot be written as C# properties. They
        /// are therefore declared as get_ methods marked SpecialName, and TableCaption,
        /// PointInsideArea, SurfaceZValueFromXY and the other get_ members follow this pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027088)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        string get_FolderPath([In()] belleLiaFolderPath piPathIndex);
        
        /// <summary>
        /// Each sub-object getter returns a COM interface pointer, which the runtime wraps in a
        /// managed wrapper.
        /// </summary>
        [DispId(1745027087)]
        clsBelleliaConfig BelleliaConfig {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027087)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(1745027086)]
        clsGoogleEarth GoogleEarth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027086)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(1745027085)]
        clsGridData GridData {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027085)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Every parameter is optional. Because of IDispatchConstant, an omitted pobjDBorRS is
        /// passed as a dispatch wrapper around null rather than as a missing value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809377)]
        void DisplayQueryResults([In()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] string psQuery, [In()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] string psQueryName, [In()] [Optional()] [MarshalAs(UnmanagedType.IDispatch)] [IDispatchConstant()] object pobjDBorRS);
        
        [DispId(1745027083)]
        string Owner {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027083)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The result comes back as a string. pbCanceled is in/out, so the caller must initialise
        /// it and read it again after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809379)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string PickListFnS([In()] [MarshalAs(UnmanagedType.BStr)] string psListSeparator, [In()] [MarshalAs(UnmanagedType.BStr)] string psDataList, [In()] [MarshalAs(UnmanagedType.BStr)] string psFormCaption, [In()] [MarshalAs(UnmanagedType.BStr)] string psFieldCaption, [In()] bool pbMultiSelect, [In()] [Out()] ref bool pbCanceled);
        
        /// <summary>
        /// plAreaIndex defaults to 0, as in PointInsideAreaInit, so code using a single area index
        /// can omit it in both calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027082)]
        [SpecialName]
        bool get_PointInsideArea([In()] double pdPointX, [In()] double pdPointY, [In()] int plAreaIndex = 0);
        
        /// <summary>
        /// The coordinate array is an in/out System.Array reference, so the callee may replace the
        /// caller's array. plAreaIndex is also in/out, defaulting to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809380)]
        void PointInsideAreaInit([In()] [Out()] ref System.Array pdAreaCoorA, [In()] [Out()] [Optional()] [DefaultParameterValue(0)] ref int plAreaIndex);
        
        /// <summary>
        /// psCaption is optional but declared ref, so when a caller supplies it, the caption comes
        /// back through it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809381)]
        bool ProjectTableFieldExistsFnB([In()] [MarshalAs(UnmanagedType.BStr)] string psTableName, [In()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] string psFieldName, [In()] [Out()] [Optional()] [MarshalAs(UnmanagedType.BStr)] ref string psCaption);
        
        /// <summary>
        /// Both parameters are required; unlike ExecuteProgram, there are no defaults here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809382)]
        void RunScript([In()] [MarshalAs(UnmanagedType.BStr)] string psScript, [In()] bool pbDeleteScript);
        
        [DispId(1745027081)]
        clsSoilClass SoilClass {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027081)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Success, ProcedureName and ErrorMessage are the only properties with both getter and
        /// setter, so values written here can be read back through the same interface.
        /// </summary>
        [DispId(1745027080)]
        bool Success {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027080)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027080)]
            [param: In()]
            set;
        }
        
        [DispId(1745027079)]
        bool Startup {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027079)]
            get;
        }
        
        [DispId(1745027078)]
        string ProcedureName {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027078)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027078)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Results come through two in/out channels, the string psValue and the double pdValue. The
        /// double defaults to 0 when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809383)]
        bool ProjectTableDataGetFnB([In()] [MarshalAs(UnmanagedType.BStr)] string psFieldName, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psValue, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double pdValue);
        
        [DispId(1745027075)]
        string ErrorMessage {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027075)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027075)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Uses the same pair of in/out string and double results as ProjectTableDataGetFnB, plus a
        /// library table name and key.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809384)]
        bool LibraryTableDataGetFnB([In()] [MarshalAs(UnmanagedType.BStr)] string psLibTable, [In()] [MarshalAs(UnmanagedType.BStr)] string psKey, [In()] [MarshalAs(UnmanagedType.BStr)] string psFieldName, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psValue, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double pdValue);
        
        /// <summary>
        /// Both arrays are in/out System.Array references that the callee may fill or replace. Read
        /// values and descriptions from the variables after the call, not from the arrays first
        /// passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809385)]
        bool LookupListGetDataFnB([In()] [MarshalAs(UnmanagedType.BStr)] string pvsLookupName, [In()] [Out()] ref System.Array prsLookupValueV, [In()] [Out()] ref System.Array prsLookupDescriptionV);
        
        /// <summary>
        /// Another parameterised getter: a surface name plus X and Y give a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027074)]
        [SpecialName]
        double get_SurfaceZValueFromXY([In()] [MarshalAs(UnmanagedType.BStr)] string psSurfaceName, [In()] double pdX, [In()] double pdY);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027073)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        string get_TableCaption([In()] [MarshalAs(UnmanagedType.BStr)] string psTableName);
        
        /// <summary>
        /// Takes no arguments and returns its result as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809388)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string UUID();
        
        [DispId(1745027072)]
        bool CancelChanges {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027072)]
            [param: In()]
            set;
        }
        
        [DispId(1745027123)]
        grBatchModeType BatchModeType {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027123)]
            get;
        }
        
        /// <summary>
        /// This getter and get_ActiveDirPropertyByNumber reach the same kind of value, one by a
        /// name string and one by a grActiveDirProps member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027137)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        string get_ActiveDirPropertyByName([In()] [MarshalAs(UnmanagedType.BStr)] string psPropertyName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027136)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        string get_ActiveDirPropertyByNumber([In()] grActiveDirProps piPropertyNumber);
        
        [DispId(1745027132)]
        int EnterpriseCurrPrjID {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027132)]
            get;
        }
        
        /// <summary>
        /// Though declared as a property getter, it takes two in/out strings. The bool is the
        /// property value, and the field names come back through the refs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027131)]
        [SpecialName]
        bool get_EnterpriseDB([In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psProjectIDField, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psProjectDescField);
        
        /// <summary>
        /// Returned as IDispatch, so callers get a late-bound object and must cast it or use
        /// dynamic to call its members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027127)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [SpecialName]
        object get_PersistentDLL([In()] [MarshalAs(UnmanagedType.BStr)] string psDLLName, [In()] [MarshalAs(UnmanagedType.BStr)] string psDLLClassName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809413)]
        void SurfaceUnload([In()] [MarshalAs(UnmanagedType.BStr)] string psSurfaceName);
        
        /// <summary>
        /// Like the other sub-object getters, returns an interface pointer wrapped for managed use.
        /// </summary>
        [DispId(1745027126)]
        clsZones Zones {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027126)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(1745027125)]
        bool SavePendingBeforeCommand {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027125)]
            get;
        }
        
        /// <summary>
        /// Write-only; the handle is passed as a 32-bit int.
        /// </summary>
        [DispId(1745027124)]
        int ExternalLaunchWindowHandle {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027124)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ReportVariableDialog and ReportVariableValues share one signature. Both return results
        /// through psReportVarString and psMissingInitialValues, which must be initialised before
        /// the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809420)]
        void ReportVariableDialog([In()] grReportTypes piReportType, [In()] [MarshalAs(UnmanagedType.BStr)] string psReportName, [In()] [MarshalAs(UnmanagedType.BStr)] string psInitialValues, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psReportVarString, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psMissingInitialValues);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809422)]
        void ReportVariableValues([In()] grReportTypes piReportType, [In()] [MarshalAs(UnmanagedType.BStr)] string psReportName, [In()] [MarshalAs(UnmanagedType.BStr)] string psInitialValues, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psReportVarString, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string psMissingInitialValues);
    }
}
