/*
 * Four consecutive negative error codes; the same numbers recur in grAreaArrayErrors and
 * grSurfaceErrors, so a code alone does not show its enum.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("26836723-7E3F-4BCE-8A05-86F38B6BB98C")]
    public enum grAlignmentErrors
    {
        
        gr_Error_Alignment_NoTable = -2147221503,
        
        gr_Error_Alignment_NoSuchAlignment = -2147221502,
        
        gr_Error_Alignment_NoCoordinates = -2147221501,
        
        gr_Error_Alignment_OutsideAlignment = -2147221500,
    }
}
