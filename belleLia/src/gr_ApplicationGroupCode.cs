/*
 * Application group codes as int; 336 to 341 are contiguous but listed out of order, and
 * gr_AppGroup_DataDesign stands apart at 368.
 */
namespace belleLia {
    
    
    [System.Runtime.InteropServices.GuidAttribute("2C89A1A6-AFC9-4EF6-8557-93AAFD38A248")]
    public enum gr_ApplicationGroupCode : int {
        
        gr_AppGroup_Input = 336,
        
        gr_AppGroup_Output = 337,
        
        gr_AppGroup_DataDesign = 368,
        
        gr_AppGroup_ReportDesign = 339,
        
        gr_AppGroup_SymbolDesign = 338,
        
        gr_AppGroup_Drawings = 340,
        
        gr_AppGroup_Utilities = 341,
    }
}
