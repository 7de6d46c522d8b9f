namespace belleLia {
    
    
    /// <summary>
    /// The fixed GUID gives this enum a stable identity when it is exposed to COM, so changing it
    /// changes that identity. Every member has an explicit int value, so reordering members changes
    /// nothing, but editing a value changes what code that casts or passes the int sees. No member
    /// equals 0, so default(gr_ApplicationCode) matches no name and prints as "0".
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("EEA92878-48B1-4DE3-A8A6-5B093B47E7A8")]
    public enum gr_ApplicationCode : int {
        
        /// <summary>
        /// Values are grouped by name prefix, not by number, and are unordered within a group. For
        /// example, LookupLists 372 sits below ProjectDatabase 373.
        /// </summary>
        gr_App_DataDesign_ProjectDatabase = 373,
        
        gr_App_DataDesign_LibraryTables = 390,
        
        gr_App_DataDesign_LibraryData = 391,
        
        gr_App_DataDesign_LookupLists = 372,
        
        gr_App_DataDesign_UserSystemData = 395,
        
        gr_App_DataDesign_ReadingsLists = 355,
        
        gr_App_DataDesign_CorrespondenceFiles = 169,
        
        /// <summary>
        /// Each ReportDesign kind and its ReportBlock counterpart below differ by exactly one, for
        /// example Log 160 and 161, and SiteMap 796 and 797.
        /// </summary>
        gr_App_ReportDesign_Log = 160,
        
        gr_App_ReportDesign_Fence = 162,
        
        gr_App_ReportDesign_Graph = 156,
        
        gr_App_ReportDesign_Histogram = 158,
        
        gr_App_ReportDesign_GraphicTable = 152,
        
        gr_App_ReportDesign_TextTable = 164,
        
        gr_App_ReportDesign_GraphicTextDoc = 154,
        
        gr_App_ReportDesign_TextDoc = 165,
        
        gr_App_ReportDesign_SiteMap = 796,
        
        gr_App_SymbolDesign_Material = 147,
        
        gr_App_SymbolDesign_Sampler = 149,
        
        gr_App_SymbolDesign_Well = 148,
        
        gr_App_SymbolDesign_General = 146,
        
        gr_App_SymbolDesign_Tile = 142,
        
        gr_App_SymbolDesign_Hatch = 143,
        
        gr_App_SymbolDesign_DiscreteGraphic = 166,
        
        gr_App_SymbolDesign_DataMarker = 144,
        
        gr_App_SymbolDesign_BitmapSymbol = 299,
        
        gr_App_SymbolDesign_BitmapFill = 145,
        
        gr_App_SymbolDesign_FixedCurve = 168,
        
        gr_App_SymbolDesign_GradSpec = 892,
        
        gr_App_SymbolDesign_Color = 634,
        
        gr_App_Drawings_DrawingLibrary = 141,
        
        gr_App_Drawings_GeneralDrawings = 140,
        
        gr_App_Utilities_RepairCompact = 190,
        
        gr_App_Utilities_MergeCopy = 192,
        
        gr_App_Utilities_PrintObjectLists = 191,
        
        gr_App_Utilities_ConvertProjects = 193,
        
        gr_App_Utilities_ExtractZIP = 683,
        
        gr_App_ReportBlock_Log = 161,
        
        gr_App_ReportBlock_Fence = 163,
        
        gr_App_ReportBlock_Graph = 157,
        
        gr_App_ReportBlock_Histogram = 159,
        
        gr_App_ReportBlock_GraphicTable = 153,
        
        gr_App_ReportBlock_GraphicTextDoc = 155,
        
        gr_App_ReportBlock_SiteMap = 797,
        
        /// <summary>
        /// DrawingBlock values are the matching Drawings values plus ten: 141 becomes 151 and 140
        /// becomes 150.
        /// </summary>
        gr_App_DrawingBlock_DrawingLibrary = 151,
        
        gr_App_DrawingBlock_GeneralDrawings = 150,
        
        /// <summary>
        /// At 2001, this is the only four-digit value.
        /// </summary>
        gr_App_Input_Tables = 2001,
        
        gr_App_Input_SiteMap = 167,
        
        gr_App_Input_Surfaces = 804,
        
        gr_App_Input_FenceDrapes = 868,
        
        /// <summary>
        /// Output values run 170 through 177 in declaration order, and SiteMap 799 and DataExport
        /// 882 break that run.
        /// </summary>
        gr_App_Output_Log = 170,
        
        gr_App_Output_Fence = 171,
        
        gr_App_Output_Graph = 172,
        
        gr_App_Output_Histogram = 173,
        
        gr_App_Output_GraphicTable = 174,
        
        gr_App_Output_TextTable = 175,
        
        gr_App_Output_GraphicTextDoc = 176,
        
        gr_App_Output_TextDoc = 177,
        
        gr_App_Output_SiteMap = 799,
        
        gr_App_Output_DataExport = 882,
        
        /// <summary>
        /// At 1, this is the lowest value and the only name without a group prefix.
        /// </summary>
        gr_AppLogPlot = 1,
    }
}
