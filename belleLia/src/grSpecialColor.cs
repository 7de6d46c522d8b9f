/*
 * A single special color, kept as one plain integer value.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("8E2D5589-81E4-475F-A215-F501078B013F")]
    public enum grSpecialColor
    {
        
        gr_Color_Locked = 12698049,
    }
}
