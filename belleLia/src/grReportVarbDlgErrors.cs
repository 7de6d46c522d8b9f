/*
 * Four consecutive codes from -2147221502; none is -2147221503, the value that starts the other
 * negative error enums here.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("F6C0846B-0177-4D31-9914-42E0AC6953CF")]
    public enum grReportVarbDlgErrors
    {
        
        gr_Error_ReportVarbDlg_Dialog_Canceled = -2147221502,
        
        gr_Error_ReportVarbDlg_Report_Type = -2147221501,
        
        gr_Error_ReportVarbDlg_Report_Name = -2147221500,
        
        gr_Error_ReportVarbDlg_No_ReportVarb = -2147221499,
    }
}
