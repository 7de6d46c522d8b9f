/*
 * Holds three doubles in declared order with 4-byte packing, 24 bytes in all.
 */
using System.Runtime.InteropServices;

namespace belleLia{
    [Guid("23DDAFDB-2C77-4BB1-BD54-D6F8E3431156"), StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct LatLongElevDecimalCoor {
        public double dLatitude;
        public double dLongitude;
        public double dElevation;
    }
}
