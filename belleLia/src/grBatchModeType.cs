/*
 * Batch modes numbered 1 to 3; no member is 0, so an unset value names no mode.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("E513542A-49C7-4987-A04F-5C2E4200789D")]
    public enum grBatchModeType
    {
        
        gr_BatchMode_Convert = 1,
        
        gr_BatchMode_Import = 2,
        
        gr_BatchMode_Recalc = 3,
    }
}
