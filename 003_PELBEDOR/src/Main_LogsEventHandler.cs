using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's Logs event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_LogsEventHandler([MarshalAs(UnmanagedType.BStr)] string Activity);
}
