/*
 * Ten single-precision slots, PLU1 to PLU10, in declared order; at 4 bytes each with Pack 4, the
 * native struct spans 40 bytes.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("0733C11D-1319-456F-9F45-1F5EA4BED734")]
    public struct SaremaXonXoffPLU
    {
        public float PLU1;
        public float PLU2;
        public float PLU3;
        public float PLU4;
        public float PLU5;
        public float PLU6;
        public float PLU7;
        public float PLU8;
        public float PLU9;
        public float PLU10;
    }
}
