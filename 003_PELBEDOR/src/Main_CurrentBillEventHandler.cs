using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's CurrentBill event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_CurrentBillEventHandler([MarshalAs(UnmanagedType.BStr)] string ID);
}
