/*
 * Field value statuses from 0 to 5; 0 is gr_FieldValue_NewRecord, so a default-initialised status
 * reads as a new record.
 */
namespace belleLia
{
    using System.Runtime.InteropServices;
    
    
    [GuidAttribute("715E0816-10CE-4D5A-B346-383339ACABF9")]
    public enum grFieldValueStatus
    {
        
        gr_FieldValue_NewRecord = 0,
        
        gr_FieldValue_Unchanged = 1,
        
        gr_FieldValue_Changed = 2,
        
        gr_FieldValue_UnknownField = 3,
        
        gr_FieldValue_RowDoesNotExist = 4,
        
        gr_FieldValue_UnknownError = 5,
    }
}
