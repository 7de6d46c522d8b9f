/*
 * Members are listed out of value order; gr_GE_ElevationClampToGround is 0 and therefore the
 * default value.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("A79258A4-E665-4652-A755-064DBC506E26")]
    public enum grGoogleEarthElevationOptions
    {
        
        gr_GE_ElevationAbsolute = 2,
        
        gr_GE_ElevationClampToGround = 0,
        
        gr_GE_ElevationRelative = 1,
    }
}
