/*
 * Stop-bit choices; each member's value equals its stop-bit count, zero included.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [Guid("87E7DD94-B0D3-4B8A-877D-DAA96B2CEAEE")]
    public enum ComStopBits : int
    {
        StopBits_0 = 0,
        StopBits_1 = 1,
        StopBits_2 = 2,
    }
}
