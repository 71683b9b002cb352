/*
 * Serial line speeds; each member's value is the rate in bits per second.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [Guid("D0BC368E-2AD0-4240-B7D3-F972A178B31A")]
    public enum ComSpeed : int
    {
        Bps_4800 = 4800,
        Bps_9600 = 9600,
        Bps_19200 = 19200,
    }
}
