using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// The amount handed over and how it was paid; the change is worked out from it.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("436C1533-DAF6-41E8-A091-A83F3FA09616")]
    public struct BillPayment
    {
        [MarshalAs(UnmanagedType.Currency)]
        public decimal Payed;
        [MarshalAs(UnmanagedType.BStr)]
        public string PaymentType;
    }
}
