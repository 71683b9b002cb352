using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's ECRSetUp event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_ECRSetUpEventHandler([MarshalAs(UnmanagedType.BStr)] string Information);
}
