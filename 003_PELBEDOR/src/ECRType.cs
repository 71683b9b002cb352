/*
 * Register protocol families; the values are sparse (1, 20, 30, 40), so they cannot serve as array
 * indices.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [Guid("6965F689-E806-4540-B35B-BCE70396245C")]
    public enum ECRType : int
    {
        Olivetti_PDK = 1,
        Sarema_XonXoff = 20,
        Kabel = 30,
        RCH_G = 40,
    }
}
