/*
 * Selection modes for a spatial query, numbered 1 to 4; no member is 0, so a default value names
 * none.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("C4B7B416-B190-4DEA-98E4-1F893990FC15")]
    public enum belleLiaSpatialQueryOperations
    {
        
        gsqo_Select = 1,
        
        gsqo_Clear_Selection_Then_Select = 2,
        
        gsqo_Deselect = 3,
        
        gsqo_Non_Operation = 4,
    }
}
