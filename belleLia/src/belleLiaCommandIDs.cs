/*
 * Maps command names to the integer IDs that the host receives. Values run from 1 to 850, plus a
 * separate block from 1201 to 1212, and the listing order has no link to value, so neighbouring
 * lines often hold distant numbers. Many names come in look-alike families (plain, BL_, ED_,
 * OutExp, Export, Column_ and Column_…Build) whose members carry distinct values. Value 710, on
 * gr_Cmd_ChangeLib, is also used by gc_GetLibName in belleLiaCommandID.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID identifies this enum in the COM type library, so changing it breaks binding with
    /// clients built against the published type. Each member's value is the numeric command ID that
    /// the host receives. Renaming a member is source-only, but renumbering one sends a different
    /// command. Members are grouped by topic rather than sorted by value, so check every existing
    /// value before adding one; a duplicate value would make two names invoke the same command.
    /// </summary>
    [GuidAttribute("BC5AC7CB-52B4-4331-8F88-9ECDA681E818")]
    public enum belleLiaCommandIDs
    {
        
        /// <summary>
        /// ABOUT_BELLELIA is 116, near HELP_CONTENTS 112, HELP_SEARCH 113 and TECH_SUPPORT 114,
        /// while HELP_INDEX sits apart at 684.
        /// </summary>
        gr_Cmd_ABOUT_BELLELIA = 116,
        
        gr_Cmd_AddField = 807,
        
        gr_Cmd_Add_Ins_Manager = 783,
        
        /// <summary>
        /// GIDContextMenuAddl 664 and GIDContextMenuDwgs 665 are consecutive values, although they
        /// are listed far apart.
        /// </summary>
        gr_Cmd_GIDContextMenuAddl = 664,
        
        /// <summary>
        /// The OutExp* family (PDF, DXF, GDW, JPG, PCX, PNG, PPM, TGA, BMP, TXT, CSV, XLS, AGS,
        /// DAT) occupies 721–734. These are separate IDs from the Export* and *_OUT commands
        /// elsewhere in this enum, so choose the member that matches the exact command intended.
        /// </summary>
        gr_Cmd_OutExpPDF = 721,
        
        /// <summary>
        /// OutExpAGS 733 is not ExportAGS 615, AGSChecker 762 or the AGSEdit* commands 763 and 764;
        /// each is its own ID.
        /// </summary>
        gr_Cmd_OutExpAGS = 733,
        
        /// <summary>
        /// TextAlign is 311, between Align_Center 302 and Align_Right 305.
        /// </summary>
        gr_Cmd_TextAlign = 311,
        
        gr_Cmd_Arc_Distance = 316,
        
        gr_Cmd_Area = 795,
        
        gr_Cmd_ArrangeBlocks = 619,
        
        /// <summary>
        /// The two array commands are listed in reverse value order, so POLAR_ARRAY 52 comes before
        /// RECT_ARRAY 51.
        /// </summary>
        gr_Cmd_POLAR_ARRAY = 52,
        
        gr_Cmd_RECT_ARRAY = 51,
        
        gr_Cmd_AssignGDT = 533,
        
        gr_Cmd_PointID_AssignCoor = 786,
        
        /// <summary>
        /// Three DXF output IDs exist: DXF_OUT 16, OutExpDXF 723 and PointID_DXFExport 792.
        /// </summary>
        gr_Cmd_OutExpDXF = 723,
        
        /// <summary>
        /// BarChartVsDepth 1209, Column_BarChartVsDepth 704 and Column_BarChartVsDepthBuild 743 are
        /// three different commands.
        /// </summary>
        gr_Cmd_BarChartVsDepth = 1209,
        
        /// <summary>
        /// DataImportDBBatch 693 differs from DataImportDB 502.
        /// </summary>
        gr_Cmd_DataImportDBBatch = 693,
        
        gr_Cmd_BatchLoadBitmaps = 631,
        
        gr_Cmd_BMSymbol = 537,
        
        /// <summary>
        /// BMPDepth 779, Column_BMPDepth 780 and Column_BMPDepthBuild 781 are consecutive, unlike
        /// the other depth families, whose plain IDs sit in the 1201 block.
        /// </summary>
        gr_Cmd_BMPDepth = 779,
        
        /// <summary>
        /// BlockList 601, BlockRef 565, BlockRef_All 572 and ReplaceBlockNames 669 are separate IDs
        /// despite the shared prefix.
        /// </summary>
        gr_Cmd_BlockList = 601,
        
        gr_Cmd_Bold = 573,
        
        /// <summary>
        /// The rectangle shapes are RECTANGLE 27, ROUNDED_RECT 28 and BOUNDING_RECT 29, with
        /// True_Rectangle far off at 822.
        /// </summary>
        gr_Cmd_BOUNDING_RECT = 29,
        
        /// <summary>
        /// BREAK 70 belongs to the run 65–72 with INSERT_POINTS, INSERT_ON_LINE, INTERSECTION,
        /// REVERSE_ORDER, JoinPLines, TRIM and REPLACE.
        /// </summary>
        gr_Cmd_BREAK = 70,
        
        gr_Cmd_BuildAssocText = 687,
        
        /// <summary>
        /// The Column_*Build IDs (737–743, 781) are distinct from the Column_* IDs without "Build"
        /// (686–704, 780). Pairs that look alike must not be swapped.
        /// </summary>
        gr_Cmd_Column_BarChartVsDepthBuild = 743,
        
        gr_Cmd_Column_BMPDepthBuild = 781,
        
        gr_Cmd_Column_DGDepthBuild = 740,
        
        gr_Cmd_Column_GraphicColumnBuild = 738,
        
        gr_Cmd_Column_LinesWithDepthBuild = 741,
        
        gr_Cmd_Column_Plot_vs_DepthBuild = 742,
        
        /// <summary>
        /// The Build IDs follow the order of their plain counterparts: Column_DepthText 686 pairs
        /// with 737 and Column_GRAPHIC_COL 688 with 738, continuing up to Column_BarChartVsDepth
        /// 704 with 743.
        /// </summary>
        gr_Cmd_Column_DepthTextBuild = 737,
        
        gr_Cmd_Column_Vert_ScaleBuild = 739,
        
        gr_Cmd_BuildGDTFromDataBases = 593,
        
        /// <summary>
        /// BuildGDTFromReports 524 and BuildGDTFromDataBases 593 are separate IDs with no numeric
        /// link.
        /// </summary>
        gr_Cmd_BuildGDTFromReports = 524,
        
        /// <summary>
        /// UNDOAll (77) and UndoCmd (363) are separate command IDs.
        /// </summary>
        gr_Cmd_UNDOAll = 77,
        
        gr_Cmd_Align_Center = 302,
        
        gr_Cmd_ChangeFont = 627,
        
        /// <summary>
        /// ChangeLib 710 equals gc_GetLibName in belleLiaCommandID, so both enums send the same
        /// number here.
        /// </summary>
        gr_Cmd_ChangeLib = 710,
        
        gr_Cmd_ChangeXY = 201,
        
        gr_Cmd_AGSChecker = 762,
        
        gr_Cmd_belleLiaUpdate = 771,
        
        /// <summary>
        /// The circle commands take 30 to 33 in the order listed, while CIRCLEPTS 111 lies outside
        /// that run.
        /// </summary>
        gr_Cmd_CIRCLE_3PTS = 30,
        
        gr_Cmd_CIRCLE_CNT_CRC = 31,
        
        gr_Cmd_CIRCLE_DIA_PTS = 32,
        
        gr_Cmd_CIRCLE_ARC = 33,
        
        /// <summary>
        /// The Clone* values are scattered (394, 400, 503, 507, 508, 509, 571, 835), so none of
        /// them can be computed from another by an offset.
        /// </summary>
        gr_Cmd_ClonePJFromDT = 507,
        
        gr_Cmd_CloneDTFromDT = 509,
        
        gr_Cmd_ClonePJFromCurr = 394,
        
        gr_Cmd_CloneDTFromCurr = 400,
        
        gr_Cmd_ClonePJFromPJ = 503,
        
        gr_Cmd_CloneDTFromPJ = 508,
        
        /// <summary>
        /// CLOSEPL is 301, next to ED_SelectAll 300 and Align_Center 302.
        /// </summary>
        gr_Cmd_CLOSEPL = 301,
        
        gr_Cmd_ExitFenceSpec = 557,
        
        gr_Cmd_Column_BarChartVsDepth = 704,
        
        gr_Cmd_Column_BMPDepth = 780,
        
        gr_Cmd_Column_DGDepth = 690,
        
        gr_Cmd_Column_GRAPHIC_COL = 688,
        
        gr_Cmd_Column_LinesWithDepth = 691,
        
        gr_Cmd_Column_Plot_vs_Depth = 702,
        
        /// <summary>
        /// Column_DepthText 686 differs from DEPTH_TEXT 1201 and DepthTextTbl 1208.
        /// </summary>
        gr_Cmd_Column_DepthText = 686,
        
        gr_Cmd_Column_Vert_Scale = 689,
        
        gr_Cmd_DB_DataCombinedCharacteristics = 813,
        
        /// <summary>
        /// CSV has three IDs: ExportCSV 540, MultiplePageCSVExport 608 and OutExpCSV 731.
        /// </summary>
        gr_Cmd_OutExpCSV = 731,
        
        gr_Cmd_CommandLineAlias = 635,
        
        gr_Cmd_CompInfo = 421,
        
        gr_Cmd_DB_CompareData = 674,
        
        gr_Cmd_ComparePages = 628,
        
        gr_Cmd_ConsolBlocks = 618,
        
        gr_Cmd_ConsolidateProject = 609,
        
        gr_Cmd_HELP_CONTENTS = 112,
        
        /// <summary>
        /// The BL_* members (550–558) are a separate ID range from the similarly named plain
        /// members, for example BL_CONTINUE 552 against CONTINUE 56. Use the prefixed member only
        /// when that variant is wanted.
        /// </summary>
        gr_Cmd_BL_CONTINUE = 552,
        
        /// <summary>
        /// CONTINUE 56 falls in the plain run 56–62 with ERASE_POINTS 57, the CULL_* IDs 58–60,
        /// MOVE_POINTS 61 and OFFSET_POINTS 62.
        /// </summary>
        gr_Cmd_CONTINUE = 56,
        
        gr_Cmd_PLineToZone = 824,
        
        gr_Cmd_ConvertToPrivateBlock = 589,
        
        gr_Cmd_PointID_Coor_Dec = 789,
        
        /// <summary>
        /// COORDINATES 94 and DISTANCE 95 are consecutive.
        /// </summary>
        gr_Cmd_COORDINATES = 94,
        
        /// <summary>
        /// COPY 41, MULTIPLE_COPY 42, CUTTOBUFF 43, COPYTOBUFF 44 and PASTE 45 form one consecutive
        /// run.
        /// </summary>
        gr_Cmd_COPY = 41,
        
        /// <summary>
        /// The ED_* clipboard members (511–513) differ from COPY 41, CUTTOBUFF 43, COPYTOBUFF 44
        /// and PASTE 45. Each pair is two distinct host commands.
        /// </summary>
        gr_Cmd_ED_COPY = 512,
        
        /// <summary>
        /// CopyFile 717, MoveFileRename 718, ProjectData 719 and FileDelete 720 are consecutive.
        /// </summary>
        gr_Cmd_CopyFile = 717,
        
        gr_Cmd_PageCopy = 562,
        
        /// <summary>
        /// PropPage_Copy 777 is not PROP_COPY 129, and PageCopy 562 is a third ID.
        /// </summary>
        gr_Cmd_PropPage_Copy = 777,
        
        /// <summary>
        /// The PointID copy commands take 766 to 768: PointID_Copy, then PointID_Offset_Copy, then
        /// PointID_Multiple_Copy.
        /// </summary>
        gr_Cmd_PointID_Copy = 766,
        
        gr_Cmd_COPYPROJECT = 534,
        
        gr_Cmd_PROP_COPY = 129,
        
        gr_Cmd_SiteMapReportMerge = 800,
        
        gr_Cmd_COPYTOBUFF = 44,
        
        gr_Cmd_Lookup_to_LibTbl = 633,
        
        gr_Cmd_BLK_CREATE = 127,
        
        /// <summary>
        /// CULL_ALL 59 is listed before CULL_BY_HALF 58; by value the order is CULL_BY_HALF,
        /// CULL_ALL, CULL_BY_PROX.
        /// </summary>
        gr_Cmd_CULL_ALL = 59,
        
        gr_Cmd_CULL_BY_HALF = 58,
        
        gr_Cmd_CULL_BY_PROX = 60,
        
        gr_Cmd_Prop_Curr_Entity = 679,
        
        gr_Cmd_OpenPJCurrent = 637,
        
        gr_Cmd_ED_CUT = 511,
        
        gr_Cmd_CUTTOBUFF = 43,
        
        gr_Cmd_OutExpDAT = 734,
        
        gr_Cmd_DM = 317,
        
        /// <summary>
        /// DELETE 667 and DELETE_ROWS 668 come after INSERT_ROWS 662 and PageDeleteCurr 663, while
        /// PASTE_ROWS is 640.
        /// </summary>
        gr_Cmd_DELETE = 667,
        
        gr_Cmd_PageDeleteCurr = 663,
        
        gr_Cmd_FileDelete = 720,
        
        gr_Cmd_DELETE_ROWS = 668,
        
        gr_Cmd_PrjTblDelete = 396,
        
        gr_Cmd_DepthTextTbl = 1208,
        
        gr_Cmd_DG = 318,
        
        gr_Cmd_DGDepth = 1207,
        
        gr_Cmd_DISTANCE = 95,
        
        /// <summary>
        /// BL_Draw 550 is the lowest of the BL_* values, and BL_Move 558 is the highest.
        /// </summary>
        gr_Cmd_BL_Draw = 550,
        
        gr_Cmd_DRAWING_EXTENTS = 100,
        
        gr_Cmd_SHIFT00 = 137,
        
        gr_Cmd_PageComboDrop = 384,
        
        /// <summary>
        /// DXF_IN 15, DXF_OUT 16 and HPGL_IN 17 are consecutive but are listed apart.
        /// </summary>
        gr_Cmd_DXF_OUT = 16,
        
        gr_Cmd_PointID_DXFExport = 792,
        
        gr_Cmd_DXF_IN = 15,
        
        gr_Cmd_AGSEditInExcel = 763,
        
        gr_Cmd_AGSEditInTextEditor = 764,
        
        gr_Cmd_BLK_Edit = 342,
        
        gr_Cmd_ScriptEdit = 701,
        
        /// <summary>
        /// ELLIPSE 34 lies in the run 24–37, shared by POINT, POLYLINE, the rectangle and circle
        /// commands, POLYGON, SINEWAVE and TEXT.
        /// </summary>
        gr_Cmd_ELLIPSE = 34,
        
        gr_Cmd_EMailFiles = 770,
        
        gr_Cmd_ENTITY_EXTENTS = 99,
        
        gr_Cmd_ENTITY_MARKERS = 109,
        
        gr_Cmd_PROP_ONE_ENTITY = 73,
        
        gr_Cmd_DrawEquation = 343,
        
        /// <summary>
        /// ERASE 39 opens a run that reaches SELECT 54 without gaps, covering MOVE, COPY, ROTATE,
        /// SCALE_MULT, TILT, MIRROR, the arrays and EXPLODE.
        /// </summary>
        gr_Cmd_ERASE = 39,
        
        gr_Cmd_BL_Erase = 551,
        
        /// <summary>
        /// BL_ERASE_POINTS 553 and ERASE_POINTS 57 are different commands.
        /// </summary>
        gr_Cmd_BL_ERASE_POINTS = 553,
        
        gr_Cmd_ERASE_POINTS = 57,
        
        /// <summary>
        /// The script commands are ScriptWrite 83, ScriptExecute 84, ScriptEdit 701 and
        /// ScriptToBelleliaRulesCode 814.
        /// </summary>
        gr_Cmd_ScriptExecute = 84,
        
        /// <summary>
        /// ExitBellelia 19 differs from EXITPREVIEW 23 and GDI_Exit 819.
        /// </summary>
        gr_Cmd_ExitBellelia = 19,
        
        gr_Cmd_EXITPREVIEW = 23,
        
        gr_Cmd_EXPLODE = 53,
        
        gr_Cmd_ExportContourData = 614,
        
        /// <summary>
        /// BitmapLoad 535, BitmapWrite 536 and BMP_Out 538 lie close together but apart from
        /// OutExpBMP 729 and BatchLoadBitmaps 631.
        /// </summary>
        gr_Cmd_BitmapWrite = 536,
        
        gr_Cmd_ExportWinCoreData = 812,
        
        /// <summary>
        /// ExportPGF 613, ExportContourData 614, ExportAGS 615, DataImportAGS 616 and ExportDB 617
        /// are consecutive.
        /// </summary>
        gr_Cmd_ExportAGS = 615,
        
        gr_Cmd_ExportDB = 617,
        
        gr_Cmd_ExportPGF = 613,
        
        /// <summary>
        /// Excel and XLS appear under four IDs: ExportExcel 638, ExportExcelFile 672,
        /// MultiplePageXLSExport 673 and OutExpXLS 732. DataImportExcel is 639.
        /// </summary>
        gr_Cmd_ExportExcel = 638,
        
        gr_Cmd_MultiplePageXLSExport = 673,
        
        gr_Cmd_ExportExcelFile = 672,
        
        gr_Cmd_ExportGeoPakCSV = 788,
        
        gr_Cmd_ExportRockWorks = 744,
        
        /// <summary>
        /// ExportText 81 and OutExpTXT 730 are unrelated values.
        /// </summary>
        gr_Cmd_ExportText = 81,
        
        gr_Cmd_ExportCSV = 540,
        
        gr_Cmd_MultiplePageCSVExport = 608,
        
        /// <summary>
        /// ExportXML 775 is one above DataImportXML 774.
        /// </summary>
        gr_Cmd_ExportXML = 775,
        
        gr_Cmd_Extend = 314,
        
        gr_Cmd_FieldPropsEdit = 78,
        
        gr_Cmd_PointSortFill = 833,
        
        gr_Cmd_Fillet = 315,
        
        gr_Cmd_Fills_Used = 582,
        
        /// <summary>
        /// FIND, FIND_NEXT and FIND_PREVIOUS use 122, 123 and 124.
        /// </summary>
        gr_Cmd_FIND = 122,
        
        gr_Cmd_FIND_NEXT = 123,
        
        gr_Cmd_FIND_PREVIOUS = 124,
        
        /// <summary>
        /// The page stepping IDs run PagePrev 320, PageNext 321, PageFirst 322 and PageLast 323,
        /// but they are listed by name rather than value.
        /// </summary>
        gr_Cmd_PageFirst = 322,
        
        gr_Cmd_Indent = 451,
        
        gr_Cmd_GIDContextMenuDwgs = 665,
        
        /// <summary>
        /// The license commands are License_belleLia 706, License_LogsPlus 707 and
        /// License_belleLiaLogs 708, with LicenseInfo 636 and EnterpriseLicenseInfo 850 elsewhere.
        /// </summary>
        gr_Cmd_License_belleLiaLogs = 708,
        
        gr_Cmd_License_LogsPlus = 707,
        
        gr_Cmd_NetUsersInfo = 677,
        
        gr_Cmd_License_belleLia = 706,
        
        /// <summary>
        /// BelleliaRulesCode 703 is not ScriptToBelleliaRulesCode 814 or
        /// belleLiaRulesOnSystemEvents 820.
        /// </summary>
        gr_Cmd_BelleliaRulesCode = 703,
        
        gr_Cmd_OutExpGDW = 722,
        
        gr_Cmd_Link_Home = 675,
        
        gr_Cmd_Link_Update = 676,
        
        gr_Cmd_GlueWord = 597,
        
        gr_Cmd_PointID_Goto = 790,
        
        /// <summary>
        /// Zone 823, PLineToZone 824 and Zone_Goto 825 are consecutive, while PointID_Goto is 790.
        /// </summary>
        gr_Cmd_Zone_Goto = 825,
        
        /// <summary>
        /// The values from 1201 to 1212 form a separate block above the rest of the table.
        /// GRAPHIC_COL 1202 and Column_GRAPHIC_COL 688 are different commands.
        /// </summary>
        gr_Cmd_GRAPHIC_COL = 1202,
        
        /// <summary>
        /// GDI_Launch 808, GDI_ReportSelect 818 and GDI_Exit 819 do not form one consecutive run.
        /// </summary>
        gr_Cmd_GDI_Launch = 808,
        
        /// <summary>
        /// GRID_SPACING 107 comes before GRID_ON_OFF 108 by value, though it is listed after it.
        /// </summary>
        gr_Cmd_GRID_ON_OFF = 108,
        
        gr_Cmd_GDI_Exit = 819,
        
        gr_Cmd_GRID_SPACING = 107,
        
        gr_Cmd_DB_GroupDBStructures = 817,
        
        gr_Cmd_Table_Group_Input_Sequence = 611,
        
        gr_Cmd_Hatch_In = 350,
        
        gr_Cmd_HPGL_IN = 17,
        
        gr_Cmd_Iconize_FieldText = 74,
        
        /// <summary>
        /// The DataImport* IDs are spread across 501, 502, 616, 639, 693, 774 and 778.
        /// </summary>
        gr_Cmd_DataImportAGS = 616,
        
        gr_Cmd_DataImportDB = 502,
        
        gr_Cmd_DataImportExcel = 639,
        
        gr_Cmd_DataImportLogPlot = 778,
        
        gr_Cmd_DataImportText = 501,
        
        gr_Cmd_DataImportXML = 774,
        
        /// <summary>
        /// Surface_Grid_Import 810 and Surface_TIN_Import 841 are not adjacent.
        /// </summary>
        gr_Cmd_Surface_Grid_Import = 810,
        
        gr_Cmd_Surface_TIN_Import = 841,
        
        /// <summary>
        /// PrjTblImportMulti 803 is a separate ID from PrjTblImport 397.
        /// </summary>
        gr_Cmd_PrjTblImportMulti = 803,
        
        gr_Cmd_BitmapLoad = 535,
        
        gr_Cmd_PrjTblImport = 397,
        
        gr_Cmd_BMSymbol_Insitu = 699,
        
        gr_Cmd_HELP_INDEX = 684,
        
        gr_Cmd_Table_Input_Sequence = 542,
        
        gr_Cmd_BL_INSERT_POINTS = 556,
        
        /// <summary>
        /// BLK_CREATE 127 and BLK_INSERT 128 are adjacent, while BLK_Edit is 342.
        /// </summary>
        gr_Cmd_BLK_INSERT = 128,
        
        gr_Cmd_INSERT_POINTS = 65,
        
        gr_Cmd_INSERT_ON_LINE = 66,
        
        gr_Cmd_INSERT_ROWS = 662,
        
        gr_Cmd_DMKSpec = 625,
        
        gr_Cmd_TabSpec = 681,
        
        /// <summary>
        /// ED_Macro 521 and Macro_Write 595 are distinct.
        /// </summary>
        gr_Cmd_ED_Macro = 521,
        
        /// <summary>
        /// The text style IDs run Bold 573, ULine 574, Italic 575, SubScript 576 and SuperScript
        /// 577.
        /// </summary>
        gr_Cmd_Italic = 575,
        
        gr_Cmd_JoinPLines = 69,
        
        gr_Cmd_JoinText = 527,
        
        gr_Cmd_OutExpJPG = 724,
        
        gr_Cmd_Prj_LabTest = 354,
        
        gr_Cmd_Label_Line = 587,
        
        gr_Cmd_PageLast = 323,
        
        gr_Cmd_LastUpdateField = 543,
        
        /// <summary>
        /// LAYER_PROPS 8, LAYER_Lock 9 and Move_Ent_CurrLayer 10 are consecutive.
        /// </summary>
        gr_Cmd_LAYER_PROPS = 8,
        
        /// <summary>
        /// Align_Left is 698, far from Align_Center 302 and Align_Right 305, so the three cannot be
        /// derived from one another by an offset.
        /// </summary>
        gr_Cmd_Align_Left = 698,
        
        gr_Cmd_LicenseInfo = 636,
        
        gr_Cmd_Line = 312,
        
        gr_Cmd_LineSeg_Distance = 319,
        
        gr_Cmd_LinesAtValues = 602,
        
        /// <summary>
        /// LinesWithDepth 1210 differs from Column_LinesWithDepth 691, Column_LinesWithDepthBuild
        /// 741 and LinesAtValues 602.
        /// </summary>
        gr_Cmd_LinesWithDepth = 1210,
        
        gr_Cmd_TableList_Input = 528,
        
        gr_Cmd_PageList = 310,
        
        gr_Cmd_LAYER_Lock = 9,
        
        /// <summary>
        /// The case commands are LCase 578, UCase 579, RCase 580 and TCase 583. Values 581 and 582
        /// belong to Lookup_Ref and Fills_Used.
        /// </summary>
        gr_Cmd_LCase = 578,
        
        gr_Cmd_CloneDTFromInput = 571,
        
        gr_Cmd_Manuals = 836,
        
        gr_Cmd_PointID_Mark_Unmark = 549,
        
        gr_Cmd_Data_Merge_LibTbl = 585,
        
        gr_Cmd_CmpMerge = 566,
        
        /// <summary>
        /// DwgMERGELyrs 3 sits between OPEN 2 and SAVE 4, far from DwgMERGENoLyrs 370.
        /// </summary>
        gr_Cmd_DwgMERGELyrs = 3,
        
        gr_Cmd_DwgMERGENoLyrs = 370,
        
        gr_Cmd_MergeDBStructures = 816,
        
        gr_Cmd_MergeComponentDescFields = 736,
        
        gr_Cmd_PrjTblMerge = 522,
        
        gr_Cmd_PrjTblMergeOther = 393,
        
        gr_Cmd_OutExpXLS = 732,
        
        gr_Cmd_MIRROR = 50,
        
        gr_Cmd_MOVE = 40,
        
        gr_Cmd_BL_Move = 558,
        
        gr_Cmd_BL_MOVE_POINTS = 554,
        
        /// <summary>
        /// MOVE_ORIGIN 101 follows ENTITY_EXTENTS 99 and DRAWING_EXTENTS 100.
        /// </summary>
        gr_Cmd_MOVE_ORIGIN = 101,
        
        gr_Cmd_MOVE_POINTS = 61,
        
        gr_Cmd_MoveFileRename = 718,
        
        gr_Cmd_PointID_Move = 692,
        
        gr_Cmd_DataRecordMove = 85,
        
        gr_Cmd_MoveTextToMidPt = 591,
        
        gr_Cmd_SnapTextToPerp = 592,
        
        gr_Cmd_Move_Ent_CurrLayer = 10,
        
        gr_Cmd_Move_Rename_PROJECT = 714,
        
        gr_Cmd_MULTIPLE_COPY = 42,
        
        gr_Cmd_PointID_Multiple_Copy = 768,
        
        gr_Cmd_MultiPageText = 787,
        
        /// <summary>
        /// PAGEProps 6 and PAGE_NEW 7 follow SAVE 4 and SAVE_AS 5.
        /// </summary>
        gr_Cmd_PAGE_NEW = 7,
        
        gr_Cmd_New_LibCompDesc = 801,
        
        gr_Cmd_NewDataTemplate = 399,
        
        gr_Cmd_NewProject = 398,
        
        gr_Cmd_NewDrawingFile = 680,
        
        /// <summary>
        /// NewFile 1 is the lowest value in the enum, and NewProject 398 and NewDrawingFile 680 are
        /// unrelated to it.
        /// </summary>
        gr_Cmd_NewFile = 1,
        
        gr_Cmd_PointID_New = 711,
        
        gr_Cmd_ClonePJFromDTFromMain = 835,
        
        gr_Cmd_Zone = 823,
        
        gr_Cmd_PageNext = 321,
        
        gr_Cmd_CIRCLEPTS = 111,
        
        gr_Cmd_NUM_DECIMALS = 110,
        
        gr_Cmd_NUM_ENTITIES = 97,
        
        gr_Cmd_TECH_SUPPORT = 114,
        
        gr_Cmd_BL_OFFSET_POINTS = 555,
        
        gr_Cmd_Offset_Copy = 313,
        
        gr_Cmd_PointID_Offset_Copy = 767,
        
        /// <summary>
        /// Offset_Move 47 and Offset_Copy 313 are far apart, as are OFFSET_POINTS 62 and
        /// OffsetPLine 361.
        /// </summary>
        gr_Cmd_Offset_Move = 47,
        
        gr_Cmd_PointID_Offset_Move = 713,
        
        gr_Cmd_OffsetPLine = 361,
        
        gr_Cmd_OFFSET_POINTS = 62,
        
        gr_Cmd_OPEN = 2,
        
        gr_Cmd_Open_CorrFile = 413,
        
        gr_Cmd_OpenDT = 506,
        
        gr_Cmd_OpenPJ = 504,
        
        gr_Cmd_OpenPJPrjTbl = 678,
        
        gr_Cmd_ORTHO_ON_OFF = 106,
        
        gr_Cmd_OverstrikeSpec = 624,
        
        /// <summary>
        /// The Pan_* IDs 324–335 form three groups of four, each ordered Left, Up, Right, Down:
        /// Page* at 324–327, plain at 328–331 and *Min at 332–335. For example, Pan_Right is 328 +
        /// 2 = 330.
        /// </summary>
        gr_Cmd_PAN = 87,
        
        gr_Cmd_Pan_PageDown = 327,
        
        gr_Cmd_Pan_DownMin = 335,
        
        gr_Cmd_Pan_Down = 331,
        
        gr_Cmd_Pan_PageLeft = 324,
        
        gr_Cmd_Pan_LeftMin = 332,
        
        gr_Cmd_Pan_Left = 328,
        
        gr_Cmd_Pan_PageRight = 326,
        
        gr_Cmd_Pan_RightMin = 334,
        
        gr_Cmd_Pan_Right = 330,
        
        gr_Cmd_Pan_PageUp = 325,
        
        gr_Cmd_Pan_UpMin = 333,
        
        gr_Cmd_Pan_Up = 329,
        
        gr_Cmd_PageOutlineShow = 383,
        
        gr_Cmd_ED_PASTE = 513,
        
        gr_Cmd_PASTE = 45,
        
        gr_Cmd_PASTE_ROWS = 640,
        
        gr_Cmd_OutExpPCX = 725,
        
        /// <summary>
        /// ExportToPDF 761 is a separate ID from OutExpPDF 721.
        /// </summary>
        gr_Cmd_ExportToPDF = 761,
        
        gr_Cmd_Plot_vs_Depth = 1206,
        
        gr_Cmd_POINT = 24,
        
        gr_Cmd_PointSortField = 832,
        
        gr_Cmd_PointIDCircleHt = 547,
        
        gr_Cmd_PointID_ProjectData = 772,
        
        gr_Cmd_PointID_Properties = 712,
        
        gr_Cmd_PointIDText = 548,
        
        gr_Cmd_POLYGON = 35,
        
        gr_Cmd_POLYLINE = 25,
        
        gr_Cmd_PLineChar = 98,
        
        gr_Cmd_PLineDisplay = 831,
        
        gr_Cmd_INTERSECTION = 67,
        
        gr_Cmd_OutExpPNG = 726,
        
        gr_Cmd_OutExpPPM = 727,
        
        /// <summary>
        /// PREVIEW_SaveRequired (594) is a separate ID from PREVIEW (12).
        /// </summary>
        gr_Cmd_PREVIEW_SaveRequired = 594,
        
        gr_Cmd_PREVIEW = 12,
        
        gr_Cmd_PreviewReport = 735,
        
        gr_Cmd_PagePrev = 320,
        
        /// <summary>
        /// PREVIEW 12, PRINT_SETUP 13 and PRINTGID 14 are consecutive, with EXITPREVIEW at 23.
        /// </summary>
        gr_Cmd_PRINTGID = 14,
        
        gr_Cmd_Print_Data = 539,
        
        gr_Cmd_PRINT_SETUP = 13,
        
        gr_Cmd_ProjectData = 719,
        
        gr_Cmd_ProjectManager = 716,
        
        gr_Cmd_PAGEProps = 6,
        
        gr_Cmd_Queries = 670,
        
        gr_Cmd_DRAW_QUICK_TEXT = 118,
        
        gr_Cmd_QUICK_TEXT_EDIT = 120,
        
        gr_Cmd_Zoom_Quick = 559,
        
        gr_Cmd_BMP_Out = 538,
        
        gr_Cmd_RecalcTable = 641,
        
        gr_Cmd_RECTANGLE = 27,
        
        gr_Cmd_BlockRef_All = 572,
        
        gr_Cmd_RefToAllFields = 630,
        
        gr_Cmd_RefToAllFieldsAllTbl = 623,
        
        gr_Cmd_RefToAllFieldsCurrTbl = 622,
        
        gr_Cmd_References = 596,
        
        gr_Cmd_BlockRef = 565,
        
        gr_Cmd_Lookup_Ref = 581,
        
        gr_Cmd_Symbol_Ref = 584,
        
        /// <summary>
        /// REFRESH 86 follows ScriptExecute 84 and DataRecordMove 85.
        /// </summary>
        gr_Cmd_REFRESH = 86,
        
        /// <summary>
        /// ProjList_Refresh 747, ProjList_Search 748 and ProjList_Select 749 are consecutive.
        /// </summary>
        gr_Cmd_ProjList_Refresh = 747,
        
        gr_Cmd_REMOVE_POINTS = 136,
        
        gr_Cmd_RemoveDupEnts = 440,
        
        gr_Cmd_REMOVE_EXTRA_PNTS = 96,
        
        gr_Cmd_RenamePrivateBlock = 590,
        
        gr_Cmd_REPEATING_LINE = 26,
        
        gr_Cmd_TEXT_REPLACE = 125,
        
        gr_Cmd_ReplaceBlockNames = 669,
        
        gr_Cmd_FieldReplaceUSD = 605,
        
        gr_Cmd_FieldReplace = 523,
        
        /// <summary>
        /// REPLACE 72 is not TEXT_REPLACE 125, FieldReplace 523 or FieldReplaceUSD 605.
        /// </summary>
        gr_Cmd_REPLACE = 72,
        
        gr_Cmd_ReplacePLinesWPts = 563,
        
        gr_Cmd_ReplaceSymbols = 541,
        
        gr_Cmd_ReplicatePoint = 82,
        
        gr_Cmd_RestorePrvCmd = 782,
        
        gr_Cmd_RCase = 580,
        
        gr_Cmd_REVERSE_ORDER = 68,
        
        gr_Cmd_Align_Right = 305,
        
        gr_Cmd_ROTATE = 46,
        
        gr_Cmd_RoundCoor = 405,
        
        gr_Cmd_ROUNDED_RECT = 28,
        
        gr_Cmd_SAVE = 4,
        
        gr_Cmd_SAVE_AS = 5,
        
        gr_Cmd_SCALE_MULT = 48,
        
        gr_Cmd_SCALE_TEXT_HT = 121,
        
        gr_Cmd_SCALE_TODIST = 138,
        
        gr_Cmd_ScriptToBelleliaRulesCode = 814,
        
        gr_Cmd_HELP_SEARCH = 113,
        
        gr_Cmd_ProjList_Search = 748,
        
        gr_Cmd_SecureLibrary = 682,
        
        /// <summary>
        /// ED_SelectAll 300 differs from SELECT 54 and ProjList_Select 749.
        /// </summary>
        gr_Cmd_ED_SelectAll = 300,
        
        gr_Cmd_SELECT = 54,
        
        gr_Cmd_ProjList_Select = 749,
        
        gr_Cmd_GDI_ReportSelect = 818,
        
        gr_Cmd_SetPrinter = 604,
        
        gr_Cmd_SetResolution = 632,
        
        gr_Cmd_ShowAllParentKeys = 802,
        
        gr_Cmd_FieldShowHide_Input = 610,
        
        gr_Cmd_SINEWAVE = 36,
        
        gr_Cmd_SiteMap = 1211,
        
        gr_Cmd_PointID_MarkerExpression = 793,
        
        gr_Cmd_PointID_PositionExpression = 827,
        
        gr_Cmd_Prj_SiteMap = 526,
        
        gr_Cmd_PLineSmooth = 586,
        
        /// <summary>
        /// The snap toggles are not contiguous: SPACING 102, GRID 103, POINT 104, PERPENDICULAR
        /// 105, MIDPOINT 130, CENTER 131, INTERSECT 306 and LOCK 309.
        /// </summary>
        gr_Cmd_SNAP_SPACING = 102,
        
        gr_Cmd_SNAP_LOCK_ON_OFF = 309,
        
        gr_Cmd_SNAP_CENTER_ON_OFF = 131,
        
        gr_Cmd_SNAP_GRID_ON_OFF = 103,
        
        gr_Cmd_SNAP_INTERSECT_ON_OFF = 306,
        
        gr_Cmd_SNAP_MIDPOINT_ON_OFF = 130,
        
        gr_Cmd_SNAP_PERPENDICULAR_ON_OFF = 105,
        
        gr_Cmd_SNAP_POINT_ON_OFF = 104,
        
        gr_Cmd_Sort = 79,
        
        gr_Cmd_SpecialChar = 700,
        
        /// <summary>
        /// SPELL_CHECK 126 is far below SPELL_CHECK_ALL 642 and SPELL_CHECK_OPTIONS 643.
        /// </summary>
        gr_Cmd_SPELL_CHECK_ALL = 642,
        
        gr_Cmd_SPELL_CHECK = 126,
        
        gr_Cmd_SPELL_CHECK_OPTIONS = 643,
        
        gr_Cmd_SubScript = 576,
        
        gr_Cmd_SuperScript = 577,
        
        gr_Cmd_SurfaceLegend = 811,
        
        gr_Cmd_Prj_Surfaces = 806,
        
        gr_Cmd_LegendPosition = 715,
        
        gr_Cmd_belleLiaRulesOnSystemEvents = 820,
        
        gr_Cmd_SysProps = 307,
        
        gr_Cmd_TableLinesHorz = 560,
        
        gr_Cmd_TableLinesVert = 561,
        
        gr_Cmd_TableText = 1212,
        
        gr_Cmd_OutExpTGA = 728,
        
        gr_Cmd_TEXT = 37,
        
        gr_Cmd_OutExpTXT = 730,
        
        gr_Cmd_ColorSpec = 773,
        
        gr_Cmd_TextRectShow = 360,
        
        /// <summary>
        /// DEPTH_TEXT 1201 is the lowest value in the 1201–1212 block.
        /// </summary>
        gr_Cmd_DEPTH_TEXT = 1201,
        
        gr_Cmd_TILT = 49,
        
        gr_Cmd_TCase = 583,
        
        /// <summary>
        /// ToolboxTop 132, ToolboxLeft 133, ToolboxBottom 134 and ToolboxHidden 135 are
        /// consecutive, but ToolboxRight is 93 and ToolboxFloating is 826.
        /// </summary>
        gr_Cmd_ToolboxBottom = 134,
        
        gr_Cmd_ToolboxFloating = 826,
        
        gr_Cmd_ToolboxHidden = 135,
        
        gr_Cmd_ToolboxLeft = 133,
        
        gr_Cmd_ToolboxRight = 93,
        
        gr_Cmd_ToolboxTop = 132,
        
        gr_Cmd_TRIM = 71,
        
        gr_Cmd_True_Rectangle = 822,
        
        gr_Cmd_ULine = 574,
        
        gr_Cmd_UndoCmd = 363,
        
        gr_Cmd_UCase = 579,
        
        gr_Cmd_VariableLegend = 629,
        
        gr_Cmd_VariableLine = 759,
        
        /// <summary>
        /// Vert_Scale_Text 1203, Vert_Scale_Ticks 1204 and Vert_Line_To_Depth 1205 are consecutive
        /// but are listed out of that order.
        /// </summary>
        gr_Cmd_Vert_Line_To_Depth = 1205,
        
        gr_Cmd_Vert_Scale_Text = 1203,
        
        gr_Cmd_Vert_Scale_Ticks = 1204,
        
        gr_Cmd_ViewEntireTable = 705,
        
        gr_Cmd_ViewReadMe = 685,
        
        gr_Cmd_View_Text = 404,
        
        gr_Cmd_OutExpBMP = 729,
        
        gr_Cmd_AutoRedraw = 414,
        
        gr_Cmd_ScriptWrite = 83,
        
        gr_Cmd_Macro_Write = 595,
        
        /// <summary>
        /// The zoom IDs 88–92 run ZOOM_WINDOW, ZOOM_PREVIOUS, ZOOM_EXTENT, ZOOM_OUT and ZOOM_IN.
        /// Zoom_Multiplier 75, ZOOM_PageOutline 369 and Zoom_Quick 559 stand apart.
        /// </summary>
        gr_Cmd_ZOOM_EXTENT = 90,
        
        gr_Cmd_ZOOM_IN = 92,
        
        gr_Cmd_ZOOM_OUT = 91,
        
        gr_Cmd_ZOOM_PageOutline = 369,
        
        gr_Cmd_ZOOM_PREVIOUS = 89,
        
        gr_Cmd_Zoom_Multiplier = 75,
        
        gr_Cmd_ZOOM_WINDOW = 88,
        
        /// <summary>
        /// EnterpriseLicenseInfo 850 is the highest value outside the 1201–1212 block.
        /// </summary>
        gr_Cmd_EnterpriseLicenseInfo = 850,
        
        /// <summary>
        /// LibraryList 838 is the last member, and the trailing comma lets another member be
        /// appended without editing this line.
        /// </summary>
        gr_Cmd_LibraryList = 838,
    }
}
