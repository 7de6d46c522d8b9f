/*
 * Program levels as COM sees them; 3 is skipped, so the values are not a contiguous range.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{

    [Guid("8734A7CA-23CC-4DC5-A1E6-28A8B83206E7")]
    public enum enuBelleliaProgramLevel
    {
        belleLiaLogs = 0,
        belleLiaLogsPlus = 1,
        belleLiaPro = 2,
        belleLiaScript = 4,
    }
}
