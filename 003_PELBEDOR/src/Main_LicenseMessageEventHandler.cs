using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's LicenseMessage event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_LicenseMessageEventHandler([MarshalAs(UnmanagedType.BStr)] string Message);
}
