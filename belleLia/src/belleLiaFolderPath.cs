/*
 * Folder selectors numbered from belleLia_fpProgram at 0 to belleLia_fpTemp at 5; the values are
 * contiguous and fixed for COM callers.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("5932E7FE-E28F-4EFA-943D-F4B3BC3F3968")]
    public enum belleLiaFolderPath
    {
        
        belleLia_fpProgram = 0,
        
        belleLia_fpProjects = 1,
        
        belleLia_fpDataTemplates = 2,
        
        belleLia_fpScripts = 3,
        
        belleLia_fpDrawings = 4,
        
        belleLia_fpTemp = 5,
    }
}
