using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's GrandTotal event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_GrandTotalEventHandler([MarshalAs(UnmanagedType.Currency)] decimal Money);
}
