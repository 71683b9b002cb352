/*
 * Pairs the ten-slot PLU block with three tender names for one register type, packed to 4 bytes.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("C6E64CCF-4907-4241-87F4-209AABE94F17")]
    public struct SaremaXonXoffDetails
    {
        public SaremaXonXoffPLU PLU;
        public SaremaXonXoffTenders Tenders;
    }
}
