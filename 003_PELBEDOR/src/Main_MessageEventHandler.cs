using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's Message event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_MessageEventHandler([MarshalAs(UnmanagedType.BStr)] string Message);
}
