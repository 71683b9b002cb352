/*
 * One sale line passed to COM; sequential layout packed to 4 bytes means the field order fixes the
 * native layout.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("11F6D24E-076F-4DA9-A06A-5F6B96ABE2CA")]
    public struct Item
    {
        [MarshalAs(UnmanagedType.BStr)]
        public string ItemCode;
        public Descriptions Description;
        /// <summary>
        /// Marshaled as COM CURRENCY, a 64-bit fixed-point value with four decimal places.
        /// </summary>
        [MarshalAs(UnmanagedType.Currency)]
        public decimal SubTotal;
        public float Discount;
        public float TAX;
        public int Quantity;
    }
}
