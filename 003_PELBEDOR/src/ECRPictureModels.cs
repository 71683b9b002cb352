/*
 * Register models that a picture can be requested for; values are grouped by tens, with 0 as the
 * generic case.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [Guid("FB508276-8639-4007-86EC-D863986C75BE")]
    public enum ECRPictureModels : int
    {
        Generic = 0,
        Olivetti_CRF_Logic = 10,
        Olivetti_ORS8000 = 11,
        Sarema_Extra = 20,
        Sarema_Frontiera = 21,
        IBM_Entry01 = 30,
        Kabel_Generico = 40,
    }
}
