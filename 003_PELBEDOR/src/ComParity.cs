/*
 * Parity choices for a serial link; values start at 1, so zero matches no member.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [Guid("CF041AE3-6DCD-4680-B11A-80FEDD9FCA79")]
    public enum ComParity : int
    {
        Even = 1,
        Odd = 2,
        None = 3,
    }
}
