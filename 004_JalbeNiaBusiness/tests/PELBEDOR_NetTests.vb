Imports System.Reflection
Imports Xunit

''' <summary>
''' Each job of PELBEDOR_Net, created as Form1 creates it, run through the component stand-in.
''' </summary>
Public Class PELBEDOR_NetTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test starts with its own wrapper and an
    ''' empty Events list.
    ''' </summary>
    Private ReadOnly Wrapper As New PELBEDOR_Net
    ''' <summary>
    ''' Each relayed event is recorded as its name, a space and its argument, in the order raised,
    ''' which is what the assertions compare.
    ''' </summary>
    Private ReadOnly Events As New List(Of String)

    Public Sub New()
        AddHandler Wrapper.Change, Sub(Money) Events.Add("Change " & Money)
        AddHandler Wrapper.GrandTotal, Sub(Money) Events.Add("GrandTotal " & Money)
        AddHandler Wrapper.SetUp, Sub(Information) Events.Add("SetUp " & Information)
        AddHandler Wrapper.Errors, Sub(Description) Events.Add("Errors " & Description)
        AddHandler Wrapper.LicenseMessage, Sub(Message) Events.Add("LicenseMessage " & Message)
        AddHandler Wrapper.Message, Sub(Message) Events.Add("Message " & Message)
        AddHandler Wrapper.Printing, Sub(Description) Events.Add("Printing " & Description)
        AddHandler Wrapper.Logs, Sub(Activity) Events.Add("Logs " & Activity)
        AddHandler Wrapper.CurrentBill, Sub(ID) Events.Add("CurrentBill " & ID)
    End Sub

    ''' <summary>
    ''' Only the model and the port are set; every other setup field keeps its default.
    ''' </summary>
    Private Sub SetECR(ByVal ECR As PELBEDOR_Net.ECRType)
        Dim Info As New PELBEDOR_Net.ECRSetUp
        Info.ECR = ECR
        Info.COM_Port = PELBEDOR_Net.COMPort.COM4
        Wrapper.set_ECR_Setup(Info)
    End Sub

    Private Shared Function NewItem(ByVal Code As String, ByVal SubTotal As Decimal, ByVal Discount As Single, ByVal TAX As Single, ByVal Quantity As Long) As PELBEDOR_Net.Item
        Dim Item As New PELBEDOR_Net.Item
        Item.ItemCode = Code
        Item.SubTotal = SubTotal
        Item.Discount = Discount
        Item.TAX = TAX
        Item.Quantity = Quantity
        Return Item
    End Function

    <Fact>
    Public Sub Version_IsTheComponents()
        Assert.Equal(GetType(PELBEDOR.MainClass).Assembly.GetName().Version.ToString(), Wrapper.Version)
    End Sub

    <Fact>
    Public Sub FirmwareAndSerialNumber_DependOnTheECRType()
        SetECR(PELBEDOR_Net.ECRType.Kabel)
        Dim Firmware As String = Wrapper.ECR_Firmware
        Dim Serial As String = Wrapper.ECR_SerialNumber
        Assert.Contains("Kabel", Firmware)
        SetECR(PELBEDOR_Net.ECRType.RCH_G)
        Assert.NotEqual(Firmware, Wrapper.ECR_Firmware)
        Assert.NotEqual(Serial, Wrapper.ECR_SerialNumber)
    End Sub

    <Fact>
    Public Sub SetUpSuggested_NamesTheECRTypeAndItsLine()
        SetECR(PELBEDOR_Net.ECRType.Kabel)
        Assert.Equal("Kabel: 4800 baud, parity Even, 7 data bits, 1 stop bit", Wrapper.ECR_SetUpSuggested)
    End Sub

    <Fact>
    Public Sub SetUp_ComesBackUnchanged_ButPortOpenClose()
        Dim Info As New PELBEDOR_Net.ECRSetUp
        Info.ECR = PELBEDOR_Net.ECRType.Kabel
        Info.Protocol = "XonXoff"
        Info.COM_Port = PELBEDOR_Net.COMPort.COM7
        Info.COM_Speed = PELBEDOR_Net.ComSpeed.Bps_19200
        Info.COM_Parity = PELBEDOR_Net.ComParity.Odd
        Info.COM_DataBits = PELBEDOR_Net.ComDataBits.Bits_7
        Info.COM_StopBits = PELBEDOR_Net.ComStopBits.StopBits_2
        Info.Port_OpenClose = True
        ' PLU and Tenders are value types: boxing each into a ValueType lets FieldInfo.SetValue
        ' change the boxed copy, which is assigned back after the loop; SetValue on the structure
        ' itself would change only a temporary copy.
        Dim KabelPLU As ValueType = Info.ECRDetails.Kabel.PLU
        Dim KabelTenders As ValueType = Info.ECRDetails.Kabel.Tenders
        Dim SaremaPLU As ValueType = Info.ECRDetails.SaremaXonXoff.PLU
        Dim SaremaTenders As ValueType = Info.ECRDetails.SaremaXonXoff.Tenders
        ' Kabel PLU1 to PLU15 get I + 0.5 (PLU15 = 15.5), Sarema PLU1 to PLU10 get 2 × I, Kabel
        ' tenders K1 to K4 and Sarema tenders S1 to S3, each value distinct so a swapped field
        ' would show.
        For I As Integer = 1 To 15
            KabelPLU.GetType().GetField("PLU" & I).SetValue(KabelPLU, CSng(I + 0.5))
            If I <= 10 Then SaremaPLU.GetType().GetField("PLU" & I).SetValue(SaremaPLU, CSng(I * 2))
            If I <= 4 Then KabelTenders.GetType().GetField("Tender" & I).SetValue(KabelTenders, "K" & I)
            If I <= 3 Then SaremaTenders.GetType().GetField("Tender" & I).SetValue(SaremaTenders, "S" & I)
        Next
        Info.ECRDetails.Kabel.PLU = KabelPLU
        Info.ECRDetails.Kabel.Tenders = KabelTenders
        Info.ECRDetails.SaremaXonXoff.PLU = SaremaPLU
        Info.ECRDetails.SaremaXonXoff.Tenders = SaremaTenders

        Wrapper.set_ECR_Setup(Info)
        ' Port_OpenClose is set True both in Info and through this separate call, yet the setup
        ' read back is expected to carry False, so Info is changed to False before comparing.
        Wrapper.set_ECR_Setup_Port_OpenClose(True)
        Dim Back As PELBEDOR_Net.ECRSetUp = Wrapper.get_ECRSetup()

        Info.Port_OpenClose = False
        Assert.Equal(Info, Back)
        Assert.Equal(15.5F, Back.ECRDetails.Kabel.PLU.PLU15)
        Assert.Equal("S3", Back.ECRDetails.SaremaXonXoff.Tenders.Tender3)
        ' The one SetUp entry names the model and the line settings sent: COM7, 19200 baud, Odd
        ' parity, 7 data bits, 2 stop bits; the Port_OpenClose call adds no entry.
        Assert.Equal({"SetUp Kabel on COM7, 19200 baud, parity Odd, 7 data bits, 2 stop bits"}, Events)
    End Sub

    <Fact>
    Public Sub Reset_ShowsAMessageOnlyWhenAsked()
        ' With False nothing is raised; the call without an argument is expected to act as True
        ' and show the reset message.
        Wrapper.ECR_Reset(False)
        Assert.Empty(Events)
        Wrapper.ECR_Reset()
        Assert.Equal({"Message ECR reset"}, Events)
    End Sub

    <Fact>
    Public Sub OpenDrawer_OpensTheDrawerAsked_AndDrawer1OutsideOneToThree()
        Wrapper.Open_Drawer()
        Wrapper.Open_Drawer(PELBEDOR_Net.Drawers.Drawer2)
        Wrapper.Open_Drawer(PELBEDOR_Net.Drawers.Drawer3)
        ' 7 lies outside Drawer1 to Drawer3, and the expected message names drawer 1 for it, as
        ' for the call with no argument.
        Wrapper.Open_Drawer(CType(7, PELBEDOR_Net.Drawers))
        Assert.Equal({"Message Drawer 1 opened", "Message Drawer 2 opened", "Message Drawer 3 opened", "Message Drawer 1 opened"}, Events)
    End Sub

    <Fact>
    Public Sub PrintBill_PrintsEachItemWithItsOwnValues_AndTotals()
        Dim Bill As New PELBEDOR_Net.Bill
        ' Worked amounts, SubTotal × Quantity less Discount per cent: A1 10.00; B2 8 × 2 = 16 less
        ' 10% = 14.40; C3 10.35 less 50% = 5.175, expected as 5.18, so the midpoint rounds up;
        ' total 29.58, change 50 − 29.58 = 20.42.
        Bill.Items = {NewItem("A1", 10D, 0, 20, 1), NewItem("B2", 8D, 10, 10, 2), NewItem("C3", 10.35D, 50, 4, 1)}
        Bill.Items(0).Description.Description_1 = "Bread"
        Bill.Items(0).Description.Description_2 = "White"
        Bill.BillPayment.Payed = 50D
        Bill.BillPayment.PaymentType = "Cash"

        Dim Text As String = Wrapper.Print_Bill(Bill)

        Dim Lines() As String = Split(Text, vbCrLf)
        Assert.Equal(String.Format("A1 Bread White 1 x {0:0.00} -0% VAT 20% {1:0.00}", 10D, 10D), Lines(0))
        Assert.Equal(String.Format("B2   2 x {0:0.00} -10% VAT 10% {1:0.00}", 8D, 14.4D), Lines(1))
        Assert.Equal(String.Format("C3   1 x {0:0.00} -50% VAT 4% {1:0.00}", 10.35D, 5.18D), Lines(2))
        Assert.Equal(String.Format("TOTAL {0:0.00}", 29.58D), Lines(3))
        ' The expected texts concatenate decimals as the handlers do, so both use the current
        ' culture's separator.
        Assert.Contains("GrandTotal " & 29.58D, Events)
        Assert.Contains("Change " & 20.42D, Events)
    End Sub

    <Fact>
    Public Sub PrintBill_SendsNothing_WithoutItems()
        Dim Bill As New PELBEDOR_Net.Bill
        ' Both a missing item array and an empty one give Nothing and raise no event at all, not
        ' even a bill number.
        Assert.Null(Wrapper.Print_Bill(Bill))
        Bill.Items = New PELBEDOR_Net.Item() {}
        Assert.Null(Wrapper.Print_Bill(Bill))
        Assert.Empty(Events)
    End Sub

    <Fact>
    Public Sub ShowMessage_ReachesEachDisplay()
        Wrapper.ShowMessage(PELBEDOR_Net.WhichDisplay.Operator, "one")
        Wrapper.ShowMessage(PELBEDOR_Net.WhichDisplay.Customer, "two")
        Wrapper.ShowMessage(PELBEDOR_Net.WhichDisplay.Both, "three")
        Assert.Equal({"Message Display Operator: one", "Message Display Customer: two", "Message Display Both: three"}, Events)
    End Sub

    <Fact>
    Public Sub Register_IsRefusedByTheLicenceCheck()
        Assert.False(Wrapper.register("ABC-123"))
        ' Exactly one licence message for the one refused serial.
        Assert.Equal(1, Events.Where(Function(E) E.StartsWith("LicenseMessage ")).Count())
    End Sub

    <Fact>
    Public Sub Picture_ComesBackAsAnImage()
        Assert.IsAssignableFrom(Of System.Drawing.Image)(Wrapper.Picture(PELBEDOR_Net.ECRPictureModels.Kabel_Generico))
    End Sub

    <Fact>
    Public Sub EveryComponentEvent_IsRelayedWithItsArgument()
        ' Logging is on so that Logs events are raised and relayed too.
        Wrapper.Log = True
        SetECR(PELBEDOR_Net.ECRType.Sarema_XonXoff)
        Dim Bill As New PELBEDOR_Net.Bill
        Bill.Items = {NewItem("X", 2D, 0, 20, 3)}
        Bill.BillPayment.Payed = 10D
        Wrapper.Print_Bill(Bill)
        Wrapper.register("S")
        Wrapper.ECR_Close()
        ' Errors only comes from the component: a close with no bill open.
        Dim Component As PELBEDOR.Main = GetType(PELBEDOR_Net).GetField("_myPELBEDOR", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Wrapper)
        Component.Print_Bill_Close()

        Assert.True(Wrapper.Log)
        ' X is 2 × 3 = 6 with no discount, paid 10, so change 4; StartsWith allows texts that go
        ' on, such as the line settings after the SetUp prefix.
        For Each Expected As String In {"SetUp Sarema_XonXoff on COM4", "Logs SetUp", "Logs Print_Bill_Close", "Printing X", "GrandTotal " & 6D, "Change " & 4D, "LicenseMessage Serial S refused", "Message Port COM4 closed", "Errors Print_Bill_Close: no bill open"}
            Assert.Contains(Events, Function(E) E.StartsWith(Expected))
        Next
        ' The bill number is not fixed; the pattern asks only for a digit after the prefix.
        Assert.Contains(Events, Function(E) E Like "CurrentBill #*")
    End Sub

End Class
