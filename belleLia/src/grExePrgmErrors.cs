/*
 * Unlike the negative error enums here, these codes are small values from 0 to 2.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("FEBE3C33-A340-4C8D-84FC-45F730E34D0B")]
    public enum grExePrgmErrors
    {
        
        gr_Error_ExePrgm_NoData = 0,
        
        gr_Error_ExePrgm_NoExt = 1,
        
        gr_Error_ExePrgm_NoAssocApp = 2,
    }
}
