/*
 * Export format codes for COM; members after et_Text count up by one, so et_AGS is 10.
 */
using System;
using System.Runtime.InteropServices;

namespace belleLia
{
    [Guid("DCE81743-0DF6-40D2-9D0E-7962D2F3AA44")]
    public enum EnuExportTypes
    {
        et_Text = 1,
        et_Excel,
        et_Database,
        et_XML,
        et_ContouringData,
        et_Rockworks,
        et_Geopak,
        et_TexasDotWinCore,
        et_EVSPGF,
        et_AGS
    }
}
