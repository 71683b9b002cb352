using System;
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Items is a SAFEARRAY of Item records, seen here as a plain Array.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("4C9278CA-6D88-42B9-B04F-433ECF49DA89")]
    public struct Bill
    {
        public int ID;
        [MarshalAs(UnmanagedType.SafeArray)]
        public Array Items;
        public BillPayment BillPayment;
    }
}
