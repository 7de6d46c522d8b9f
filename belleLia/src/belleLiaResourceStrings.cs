/*
 * Two string IDs exposed to COM; the values are explicit and far apart, not positions.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("2E42B80E-BA4E-4725-B17D-6533CEA7EA50")]
    public enum belleLiaResourceStrings
    {
        
        belleLia_Software_Contact_Info = 53,
        
        belleLia_Software_Web_Address = 319,
    }
}
