/*
 * Lets new clsZones() create a clsZonesClass object through the CoClass attribute.
 */
using System.Runtime.InteropServices;

namespace belleLia
{
    [ComImport]
    [Guid("BD0BEACD-088F-4942-88A3-8C433D4370D5")]
    [CoClass(typeof(clsZonesClass))]
    public interface clsZones : _clsZones
    {
    }
}
