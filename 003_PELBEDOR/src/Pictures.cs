using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Class interface of the Pictures coclass; it shares the GUID of its default interface _Pictures.
    /// </summary>
    [ComImport]
    [Guid("F8975B37-4D9E-438A-93A9-6E4237C1081C")]
    [CoClass(typeof(PicturesClass))]
    public interface Pictures : _Pictures
    {
    }
}
