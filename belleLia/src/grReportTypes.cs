/*
 * Sparse, unordered report type codes from 113 to 160; they differ from enuBelleliaReportTypes,
 * where gr_Log is 0 but gr_ReportType_Log is 121, so neither casts to the other.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("0DF75B3D-7E49-452D-93FC-35B19916F5EF")]
    public enum grReportTypes
    {
        
        gr_ReportType_Log = 121,
        
        gr_ReportType_Fence = 123,
        
        gr_ReportType_Graph = 117,
        
        gr_ReportType_Histogram = 119,
        
        gr_ReportType_GraphicTable = 113,
        
        gr_ReportType_TextTable = 125,
        
        gr_ReportType_GraphicTextDoc = 115,
        
        gr_ReportType_TextDoc = 126,
        
        gr_ReportType_SiteMap = 160,
    }
}
