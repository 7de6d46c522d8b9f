/*
 * Selects one directory attribute by index, from gr_ACP_Domain at 0 to gr_ACP_Addr_Country at 10;
 * the values are contiguous, so all eleven fit an array indexed from 0.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("17E34121-3373-4D2D-8B5E-7FE710550F1F")]
    public enum grActiveDirProps
    {
        
        gr_ACP_Domain = 0,
        
        gr_ACP_Computer = 1,
        
        gr_ACP_Logon_Name = 2,
        
        gr_ACP_Title = 3,
        
        gr_ACP_Department = 4,
        
        gr_ACP_Company = 5,
        
        gr_ACP_Manager = 6,
        
        gr_ACP_Office = 7,
        
        gr_ACP_Addr_City = 8,
        
        gr_ACP_Addr_State_Province = 9,
        
        gr_ACP_Addr_Country = 10,
    }
}
