// Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is
// not on this machine: only Support.CopyArray, which the add-in calls.
using System;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    public static class Support
    {
        /// <summary>A copy with the same bounds; Nothing for Nothing.</summary>
        public static Array CopyArray(Array sourceArray)
        {
            return (Array)sourceArray?.Clone();
        }
    }
}
