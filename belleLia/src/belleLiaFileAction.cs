/*
 * Chooses between opening and saving in a file dialog; values start at 1.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("04177E57-81B3-4BB8-899E-9A5718788D09")]
    public enum belleLiaFileAction
    {
        
        belleLia_faShowOpen = 1,
        
        belleLia_faShowSave = 2,
    }
}
