/*
 * Data-bit choices for a serial link, exposed to COM; each member's value equals its bit count.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [Guid("B79AD0CA-FE9B-4396-9376-5C42E1FD2E1D")]
    public enum ComDataBits : int
    {
        Bits_4 = 4,
        Bits_5 = 5,
        Bits_6 = 6,
        Bits_7 = 7,
        Bits_8 = 8,
    }
}
