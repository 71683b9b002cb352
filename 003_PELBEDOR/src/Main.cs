using System.Runtime.InteropServices;

namespace PELBEDOR
{
    /// <summary>
    /// Class interface of the component that drives the register. The setup property is ECR_Setup,
    /// since Visual Basic does not tell it apart by case from the ECRSetUp event.
    /// </summary>
    [Guid("396B852A-8B8E-4BF4-8550-F9073535BE74")]
    public interface Main
    {
        event Main_ChangeEventHandler Change;
        event Main_ECRSetUpEventHandler ECRSetUp;
        event Main_ErrorsEventHandler Errors;
        event Main_LicenseMessageEventHandler LicenseMessage;
        event Main_MessageEventHandler Message;
        event Main_PrintingEventHandler Printing;
        event Main_LogsEventHandler Logs;
        event Main_CurrentBillEventHandler CurrentBill;
        event Main_GrandTotalEventHandler GrandTotal;

        string Version { [return: MarshalAs(UnmanagedType.BStr)] get; }
        string ECR_Firmware { [return: MarshalAs(UnmanagedType.BStr)] get; }
        string ECR_SerialNumber { [return: MarshalAs(UnmanagedType.BStr)] get; }
        string ECR_SetUpSuggested { [return: MarshalAs(UnmanagedType.BStr)] get; }
        ECRSetUp ECR_Setup { get; set; }
        bool Simulate { get; set; }
        bool Log { get; set; }

        void ECR_Close();
        void ECR_Reset(bool ShowLoggingMessages);
        /// <summary>
        /// Comes back as an OLE picture from the COM component; the caller takes it as a System.Drawing.Image.
        /// </summary>
        object Picture(ECRPictureModels ECR);
        void Open_Drawer(int Drawer);
        void Print_Bill_Open();
        void Print_Bill_Payment([MarshalAs(UnmanagedType.Currency)] decimal Payed, [MarshalAs(UnmanagedType.BStr)] string PaymentType);
        void Print_Bill_Item([MarshalAs(UnmanagedType.BStr)] string ItemCode, [MarshalAs(UnmanagedType.BStr)] string Description_1, [MarshalAs(UnmanagedType.BStr)] string Description_2, [MarshalAs(UnmanagedType.Currency)] decimal SubTotal, float Discount, float TAX, int Quantity);
        [return: MarshalAs(UnmanagedType.BStr)]
        string Print_Bill_Legacy();
        void Print_Bill_Close();
        bool register([MarshalAs(UnmanagedType.BStr)] string Serial);
        void ShowMessage(int Where, [MarshalAs(UnmanagedType.BStr)] string MessageToShow);
    }
}
