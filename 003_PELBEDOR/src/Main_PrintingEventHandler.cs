using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's Printing event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_PrintingEventHandler([MarshalAs(UnmanagedType.BStr)] string Description);
}
