using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's Errors event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_ErrorsEventHandler([MarshalAs(UnmanagedType.BStr)] string Description);
}
