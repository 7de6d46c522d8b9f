/*
 * Numeric dialog IDs exposed to COM under a fixed GUID; the values are unordered and sparse, so
 * callers depend on each exact number.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("7CDC08F4-874B-44AE-A6A4-B0E283168F69")]
    public enum belleLiaDialogID
    {
        
        gd_ShowSingleColRecord = 281,
        
        gd_PickProjectTable = 287,
        
        gd_EditEstNorth = 160,
        
        gd_EditQuery = 255,
        
        gd_OutputLogs = 280,
        
        gd_OutputFences = 286,
        
        gd_ChangeLibrary = 105,
    }
}
