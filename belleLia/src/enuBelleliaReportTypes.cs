/*
 * Two report kinds with implicit values: gr_Log is 0, gr_Fence 1.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{

    [Guid("7199ACF5-9583-45F7-AF35-6C77412B5714")]
    public enum enuBelleliaReportTypes
    {
        gr_Log,
        gr_Fence,
    }
}
