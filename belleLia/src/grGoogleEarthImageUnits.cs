/*
 * Two units, fraction as 0 and pixels as 1; fraction is the default.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("49ABAA21-F72A-417B-BF30-2E2E341F6C64")]
    public enum grGoogleEarthImageUnits
    {
        
        gr_GE_ImageUnits_Fraction = 0,
        
        gr_GE_ImageUnits_Pixels = 1,
    }
}
