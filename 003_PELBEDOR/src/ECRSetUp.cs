using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// The register model, its details and the serial line settings. COM_Port is the plain port number.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("5AEC5048-4791-45B1-97AE-215650E15D75")]
    public struct ECRSetUp
    {
        public ECRType ECR;
        [MarshalAs(UnmanagedType.BStr)]
        public string Protocol;
        public ECR_Details ECRDetails;
        public int COM_Port;
        public ComSpeed COM_Speed;
        public ComParity COM_Parity;
        public ComDataBits COM_DataBits;
        public ComStopBits COM_StopBits;
        [MarshalAs(UnmanagedType.VariantBool)]
        public bool Port_OpenClose;
    }
}
