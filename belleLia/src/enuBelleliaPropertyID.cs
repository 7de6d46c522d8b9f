/*
 * Property IDs used as the keys of AddProperty, grouped by output kind; the values are sparse.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{

    [Guid("29E42A05-A4FA-4BB7-87B8-74994E1F4ABF")]
    public enum enuBelleliaPropertyID
    {
        gp_File = 290,
        gp_Name = 110,
        //BMP
        gp_BMPColordepth = 520,
        /// <summary>
        /// Implicitly 521, one past gp_BMPColordepth.
        /// </summary>
        gp_BMPResolution,
        gp_BMPCrop = 528,
        gp_BMPScalePercent = 826,
        //PDF
        gp_PDFResolution = 750,
        /// <summary>
        /// Implicit values: 751, then 752 and 753 for the next two.
        /// </summary>
        gp_PDFBookmark,
        gp_PDFBookmarkChild,
        gp_PDFPassword,
        gp_PDFIndividualDataSets = 825,
        //LogToX
        gp_LogToPrinter = 633,
        gp_LogToPreview = 634,
        gp_LogToExport = 635,
    }
}
