/*
 * Row save states: Modified is -1, so New becomes 0 and Unchanged 1.
 */
namespace belleLia
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("54FA8F9C-3756-4249-BC4B-216E1EED8627")]
    public enum RowSaveFlag
    {
        gr_RowSave_Modified = -1,
        gr_RowSave_New,
        gr_RowSave_Unchanged
    }
}
