/*
 * Three tender names, each marshaled as a BSTR pointer, so the native record holds three pointers
 * in declared order.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("1025C690-2716-44D2-B1B6-17C81EEBD9B2")]
    public struct SaremaXonXoffTenders
    {
        [MarshalAs(UnmanagedType.BStr)]
        public string Tender1;
        [MarshalAs(UnmanagedType.BStr)]
        public string Tender2;
        [MarshalAs(UnmanagedType.BStr)]
        public string Tender3;
    }
}
