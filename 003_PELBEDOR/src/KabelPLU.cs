/*
 * Fifteen single-precision slots, PLU1 to PLU15, laid out one after another; at 4 bytes each with
 * Pack 4, the struct spans 60 bytes, and reordering the fields changes the native layout.
 */
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("52797187-F879-4394-8DE5-8E207BEC4040")]
    public struct KabelPLU
    {
        public float PLU1;
        public float PLU2;
        public float PLU3;
        public float PLU4;
        public float PLU5;
        public float PLU6;
        public float PLU7;
        public float PLU8;
        public float PLU9;
        public float PLU10;
        public float PLU11;
        public float PLU12;
        public float PLU13;
        public float PLU14;
        public float PLU15;
    }
}
