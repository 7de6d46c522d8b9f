/*
 * Numbers a few host commands; 710 equals gr_Cmd_ChangeLib, and the members are not in value
 * order.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{

    [Guid("446B8C75-8224-44F0-AC2D-2E09C971FFFF")]
    public enum belleLiaCommandID
    {
        gc_CommandNone = 0,
        gc_ShowMessage = 1,
        gc_GetLibName = 710,
        gc_BelleliaVersion = 696,
    }
}
