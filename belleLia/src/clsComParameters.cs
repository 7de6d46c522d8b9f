/*
 * Lets C# code write new clsComParameters() to create a clsComParametersClass object.
 */
using System.Runtime.InteropServices;

namespace belleLia
{
    [ComImport]
    [Guid("B7BDC8C9-D83C-4DEC-B598-372771F0F82F")]
    [CoClass(typeof(clsComParametersClass))]
    public interface clsComParameters : _clsComParameters
    {
    }
}
