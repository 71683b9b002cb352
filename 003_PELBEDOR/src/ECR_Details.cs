using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Model-specific PLU and tender tables; only the block of the chosen ECR is read.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("37475DE8-AB0F-4AAA-9DDF-D439CEB57D9B")]
    public struct ECR_Details
    {
        public SaremaXonXoffDetails SaremaXonXoff;
        public KabelDetails Kabel;
    }
}
