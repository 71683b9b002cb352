using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Sink for the component's Change event.
    /// </summary>
    [ComVisible(false)]
    public delegate void Main_ChangeEventHandler([MarshalAs(UnmanagedType.Currency)] decimal Money);
}
