using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Two BSTR lines printed under the item code; either may be empty.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("39C53FB5-BC2E-43DB-B7EE-EF482A19B781")]
    public struct Descriptions
    {
        [MarshalAs(UnmanagedType.BStr)]
        public string Description_1;
        [MarshalAs(UnmanagedType.BStr)]
        public string Description_2;
    }
}
