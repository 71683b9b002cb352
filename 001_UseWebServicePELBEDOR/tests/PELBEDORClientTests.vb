Imports System.Web.Services.Protocols
Imports UseWebService.PELBEDOR
Imports Xunit

''' <summary>
''' Starts the web service stand-in once, on the clients' default address.
''' </summary>
Public Class ServiceFixture
    Implements IDisposable

    Private ReadOnly Listener As Net.HttpListener = PELBEDORService.Service.Start(8088)

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class

''' <summary>
''' The client with its default settings, against the service stand-in (001 and 002 build this same
''' file against their own client).
''' </summary>
Public Class PELBEDORClientTests
    Implements IClassFixture(Of ServiceFixture)

    ''' <summary>
    ''' xUnit builds a new test class instance, and so a new client, for each test; tests that
    ''' depend on the service's setup send it themselves first.
    ''' </summary>
    Private ReadOnly Client As New UseWebService.PELBEDOR.PELBEDOR()

    ''' <summary>
    ''' Built anew on each call, so the round-trip test can serialise an untouched second copy to
    ''' compare with the answer.
    ''' </summary>
    Private Function KabelSetUp() As ECRSetUp
        Dim Info As New ECRSetUp
        Info.ECRModel = ECRModel.KABEL_Piccolino
        Info.COM = New COM With {.Port = COMPort.COM3, .Speed = COMSpeed.Bps_4800, .Parity = COMParity.Even, .DataBits = COMDataBits.Bits_7, .StopBits = COMStopBits.StopBits_2, .TimeOut = 5000}
        Info.ECRDetails = New ECR_Details With {.Kabel = New KabelDetails With {.PLU = New KabelPLU With {.PLU1 = 1.5F, .PLU15 = 15.25F}, .Tenders = New KabelTenders With {.Tender4 = "Card"}}, _
            .SAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoff = New XonXoffDetails With {.PLU = New XonXoffPLU With {.PLU10 = 10}, .Tenders = New XonXoffTenders With {.Tender3 = "Ticket"}}}
        Return Info
    End Function

    <Fact>
    Public Sub SetUp_ComesBackUnchanged()
        Client.set_ECR_Setup(KabelSetUp())
        Dim Back As ECRSetUp = Client.get_ECRSetup()
        Dim Serializer As New Xml.Serialization.XmlSerializer(GetType(ECRSetUp))
        Dim Sent As New IO.StringWriter, Got As New IO.StringWriter
        ' Comparing the XML both setups serialise to checks every nested field, the Kabel and
        ' XonXoff details included, in one assertion.
        Serializer.Serialize(Sent, KabelSetUp())
        Serializer.Serialize(Got, Back)
        Assert.Equal(Sent.ToString(), Got.ToString())
        Assert.Equal(15.25F, Back.ECRDetails.Kabel.PLU.PLU15)
    End Sub

    <Fact>
    Public Sub PrintBill_ReturnsTheTextComputedFromItsItems()
        Dim Bill As New Bill
        Bill.Items = New Item() { _
            New Item With {.ItemCode = "A1", .Description = New Descriptions With {.Description_1 = "Bread", .Description_2 = "White"}, .SubTotal = 10, .TAX = 20, .Quantity = 1}, _
            New Item With {.ItemCode = "B2", .SubTotal = 8, .TAX = 10, .Quantity = 2, .Discount = 10}}
        Bill.BillPayment = New BillPayment With {.Payed = 50, .PaymentType = "Cash"}
        Dim Lines() As String = Split(Client.Print_Bill(Bill), vbCrLf)
        ' B2 has no descriptions, so three blanks follow its code; its amount is 8 × 2 = 16 less
        ' 10% = 14.40, the total 10 + 14.40 = 24.40 and the change 50 − 24.40 = 25.60, while TAX
        ' only shows as the VAT rate.
        Assert.Equal({String.Format("A1 Bread White 1 x {0:0.00} -0% VAT 20% {0:0.00}", 10D), _
                      String.Format("B2   2 x {0:0.00} -10% VAT 10% {1:0.00}", 8D, 14.4D), _
                      String.Format("TOTAL {0:0.00}", 24.4D), String.Format("Cash {0:0.00}", 50D), String.Format("CHANGE {0:0.00}", 25.6D)}, Lines)
    End Sub

    <Fact>
    Public Sub FirmwareAndSuggestedSetUp_FollowTheSetUp()
        Client.set_ECR_Setup(KabelSetUp())
        Assert.StartsWith("Kabel firmware ", Client.get_ECR_Firmware())
        ' The setup sent has 2 stop bits, yet the expected text says 1: the suggestion follows the
        ' model, not the line settings sent.
        Assert.Equal("Kabel: 4800 baud, parity Even, 7 data bits, 1 stop bit", Client.get_ECR_SetUpSuggested())
    End Sub

    <Fact>
    Public Sub DrawerResetAndMessage_AreAccepted()
        Client.Open_Drawer(Drawers.Drawer3)
        Client.ECR_Reset()
        Client.ShowMessage(WhichDisplay.Both, "Grazie")
    End Sub

    <Fact>
    Public Sub Picture_HoldsNoImage()
        ' The service's own Image, as the Async form's Result gives it.
        Dim Picture As Image = Client.get_Picture(ECRModel.RCH_G3000)
        Assert.Null(Picture)
    End Sub

    <Fact>
    Public Sub AsyncCall_RaisesItsCompletedEvent()
        Client.set_ECR_Setup(KabelSetUp())
        ' Waiting at most 10 seconds makes the test fail rather than hang if the completed event
        ' never comes.
        Dim Done As New Threading.ManualResetEvent(False)
        Dim Result As String = Nothing
        AddHandler Client.get_ECR_FirmwareCompleted, Sub(sender, e)
                                                         Result = e.Result
                                                         Done.Set()
                                                     End Sub
        Client.get_ECR_FirmwareAsync()
        Assert.True(Done.WaitOne(10000))
        Assert.StartsWith("Kabel firmware ", Result)
    End Sub

    <Fact>
    Public Sub UnreadableRequest_RaisesSoapException()
        Dim Fault As SoapException = Assert.Throws(Of SoapException)(Sub() Client.Print_Bill(Nothing))
        Assert.Contains("Bill_ToPrint is missing", Fault.Message)
    End Sub

    <Fact>
    Public Sub Url_DefaultCredentials_OnlyWhileLocal_UnlessTheCallerSetThem()
        ' Default credentials are expected to stay on only while the client points at its default
        ' address, unless the caller set them, as Pinned does before moving Url.
        Assert.True(Client.UseDefaultCredentials)
        Client.Url = "http://ecr.example/PELBEDOR.asmx"
        Assert.False(Client.UseDefaultCredentials)

        Dim Pinned As New UseWebService.PELBEDOR.PELBEDOR()
        Pinned.UseDefaultCredentials = True
        Pinned.Url = "http://ecr.example/PELBEDOR.asmx"
        Assert.True(Pinned.UseDefaultCredentials)
    End Sub

End Class
