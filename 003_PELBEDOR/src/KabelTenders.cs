/*
 * Four tender names, each marshaled as a BSTR, so the native struct holds four pointers to
 * length-prefixed strings in declared order rather than inline text.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("4C0253D0-41DE-40EC-B70A-7F8D788CCFE7")]
    public struct KabelTenders
    {
        [MarshalAs(UnmanagedType.BStr)]
        public string Tender1;
        [MarshalAs(UnmanagedType.BStr)]
        public string Tender2;
        [MarshalAs(UnmanagedType.BStr)]
        public string Tender3;
        [MarshalAs(UnmanagedType.BStr)]
        public string Tender4;
    }
}
