' Example of the UseWebService.PELBEDOR client (001 and 002 build this same file against their
' own client). It starts the web service stand-in on the client's default address, calls each
' operation with the default settings and prints what comes back.

Imports UseWebService.PELBEDOR

Module Example

    Sub Main()
        Dim Service = PELBEDORService.Service.Start(8088)
        Dim Client As New UseWebService.PELBEDOR.PELBEDOR()
        Console.WriteLine("Service address: " & Client.Url)

        Dim Setup As New ECRSetUp
        Setup.ECRModel = ECRModel.SAREMA_Extra_XonXoff
        Setup.COM = New COM With {.Port = COMPort.COM4, .Speed = COMSpeed.Bps_9600, .Parity = COMParity.None, .DataBits = COMDataBits.Bits_8, .StopBits = COMStopBits.StopBits_1, .TimeOut = 10000}
        Client.set_ECR_Setup(Setup)
        Dim Back As ECRSetUp = Client.get_ECRSetup()
        Console.WriteLine("Setup read back: {0}, {1}, {2}", Back.ECRModel, Back.COM.Port, Back.COM.Speed)

        Console.WriteLine("Firmware: " & Client.get_ECR_Firmware())
        Console.WriteLine("Suggested setup: " & Client.get_ECR_SetUpSuggested())
        Client.Open_Drawer(Drawers.Drawer2)
        Client.ECR_Reset()
        Client.ShowMessage(WhichDisplay.Customer, "Welcome")
        Console.WriteLine("Drawer opened, reset done, message shown")
        Console.WriteLine("Picture: " & If(Client.get_Picture(ECRModel.KABEL_Piccolino) Is Nothing, "none (the service's Image carries no picture data)", "an image"))

        Dim Bill As New Bill
        Bill.Items = New Item() { _
            New Item With {.ItemCode = "Item1", .Description = New Descriptions With {.Description_1 = "Bread"}, .SubTotal = 10, .TAX = 20, .Quantity = 1}, _
            New Item With {.ItemCode = "Item2", .SubTotal = 8, .TAX = 20, .Quantity = 2, .Discount = 10}}
        Bill.BillPayment = New BillPayment With {.Payed = 50, .PaymentType = "Cash"}
        Console.WriteLine("Bill:" & vbCrLf & Client.Print_Bill(Bill))

        Service.Stop()
    End Sub

End Module
