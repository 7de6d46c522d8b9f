/*
 * Seven consecutive error codes, -2147221503 to -2147221497; the first four share values with
 * grAlignmentErrors, so read a code against the enum of the call raising it.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("F0BBFC71-5BEB-40D5-AC14-FD2CFDD76F16")]
    public enum grAreaArrayErrors
    {
        
        gr_Error_AreaArray_Min4Vertices = -2147221503,
        
        gr_Error_AreaArray_NotDimmed = -2147221502,
        
        gr_Error_AreaArray_LBound1NE0 = -2147221501,
        
        gr_Error_AreaArray_UBound1NE1 = -2147221500,
        
        gr_Error_AreaArray_LBound2NE0 = -2147221499,
        
        gr_Error_AreaArray_NotClosed = -2147221498,
        
        gr_Error_AreaArray_RegionCreateFailed = -2147221497,
    }
}
