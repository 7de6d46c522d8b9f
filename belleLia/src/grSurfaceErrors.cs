/*
 * Two surface error codes whose values are also used by the alignment and area-array errors.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("71C3B5F2-6F7C-4139-8908-1B4F06EC630F")]
    public enum grSurfaceErrors
    {
        
        gr_Error_Surface_Unknown = -2147221503,
        
        gr_Error_Surface_XYOutside = -2147221502,
    }
}
