/*
 * Receives GetProject calls through __clsGridData and forwards each one to a single delegate
 * field. Because the Database travels by ref, the handler can replace the reference the caller
 * sees.
 */
using System.Runtime.InteropServices;

namespace belleLia
{
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class __clsGridData_SinkHelper : belleLia.__clsGridData
    {
        public belleLia.__clsGridData_GetProjectEventHandler m_GetProjectDelegate;
        public int m_dwCookie;
        public void GetProject(ref DAO.Database a)
        {
            // With no handler attached, the call returns and leaves the reference untouched.
            if (m_GetProjectDelegate != null)
            {
                m_GetProjectDelegate(ref a);
                return;
            }
        }
        internal __clsGridData_SinkHelper()
        {
            m_dwCookie = 0;
            m_GetProjectDelegate = null;
        }
    }
}
