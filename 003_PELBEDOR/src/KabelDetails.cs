/*
 * Pairs one register type's PLU values with its tender names in a sequential record packed to 4
 * bytes.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("26F4477F-36A7-4021-BFBD-22466727187E")]
    public struct KabelDetails
    {
        public KabelPLU PLU;
        public KabelTenders Tenders;
    }
}
