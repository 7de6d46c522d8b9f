/*
 * Declares a hidden COM event interface whose GetProject event passes a DAO database by reference
 * to its handler.
 */
using System.Runtime.InteropServices;

namespace belleLia
{
    [ComVisible(false)]
    public delegate void __clsGridData_GetProjectEventHandler(ref DAO.Database prdbProject);

    [ComVisible(false)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __clsGridData_Event
    {
        event __clsGridData_GetProjectEventHandler GetProject;
    }
}
