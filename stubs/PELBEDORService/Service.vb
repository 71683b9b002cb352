' STAND-IN: this is not the PELBEDOR web service. The real one is a server that drives cash
' registers and cannot be had here, so this small HTTP server on localhost answers the nine SOAP
' 1.1 document/literal operations that the UseWebService.PELBEDOR clients send, in either
' client's XML namespace. Where the shapes meet it serves them through the project's own
' wrapper, PELBEDOR_Net, which drives the component stand-in. It prints a line per request.
' Start: mono PELBEDORService.exe [port]   (8088 by default, the clients' default address)

Imports System.Net
Imports System.Xml
Imports System.Xml.Linq
Imports JalbeNia.Business

Public Module Service

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Wrapper As New PELBEDOR_Net
    ' The service's setup has a shape of its own: it is kept as it came and given back unchanged.
    Private SetUp As XElement

    Public Sub Main(ByVal Args() As String)
        Dim Listener As HttpListener = Start(If(Args.Length > 0, CInt(Args(0)), 8088))
        Console.WriteLine("PELBEDOR service stand-in listening on " & Listener.Prefixes.First())
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Serves on localhost:Port from a background thread until the listener is stopped.
    ''' </summary>
    Public Function Start(ByVal Port As Integer) As HttpListener
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://localhost:" & Port & "/")
        Listener.Start()
        Dim Worker As New Threading.Thread(Sub() Serve(Listener))
        Worker.IsBackground = True
        Worker.Start()
        Return Listener
    End Function

    Private Sub Serve(ByVal Listener As HttpListener)
        While Listener.IsListening
            Dim Context As HttpListenerContext
            Try
                Context = Listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Answer(Context)
        End While
    End Sub

    Private Sub Answer(ByVal Context As HttpListenerContext)
        Dim Body As XElement
        Try
            Dim Request As XElement = XDocument.Load(Context.Request.InputStream).Root.Element(XName.Get("Body", SoapNs)).Elements().First()
            Console.WriteLine("{0} {1}", Request.Name.LocalName, Request.Name.NamespaceName)
            Body = Operation(Request)
        Catch ex As Exception
            Console.WriteLine("Fault: " & ex.Message)
            Context.Response.StatusCode = 500
            Body = New XElement(XName.Get("Fault", SoapNs), New XElement("faultcode", "soap:Client"), New XElement("faultstring", ex.Message), New XElement("detail"))
        End Try
        Dim Envelope As New XElement(XName.Get("Envelope", SoapNs), New XAttribute(XNamespace.Xmlns + "soap", SoapNs), New XElement(XName.Get("Body", SoapNs), Body))
        Context.Response.ContentType = "text/xml; charset=utf-8"
        ' Line breaks are written as character references, so a bill's text arrives as it was.
        Using Writer As XmlWriter = XmlWriter.Create(Context.Response.OutputStream, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False), .NewLineHandling = NewLineHandling.Entitize})
            Envelope.Save(Writer)
        End Using
        Context.Response.Close()
    End Sub

    ''' <summary>
    ''' Runs one operation and builds its wrapped response in the namespace the request came in.
    ''' </summary>
    Private Function Operation(ByVal Request As XElement) As XElement
        Dim Ns As XNamespace = Request.Name.Namespace
        Dim Name As String = Request.Name.LocalName
        Dim Result As Object = Nothing
        Select Case Name
            Case "Print_Bill"
                Result = Wrapper.Print_Bill(ReadBill(Arg(Request, "Bill_ToPrint")))
            Case "get_ECR_SetUpSuggested"
                Result = Wrapper.ECR_SetUpSuggested
            Case "get_ECR_Firmware"
                Result = Wrapper.ECR_Firmware
            Case "get_Picture"
                ' The service's Image carries no picture data, so the answer holds no image.
                Arg(Request, "ECR")
            Case "Open_Drawer"
                Wrapper.Open_Drawer([Enum].Parse(GetType(PELBEDOR_Net.Drawers), Arg(Request, "Drawer").Value))
            Case "ECR_Reset"
                Wrapper.ECR_Reset()
            Case "ShowMessage"
                Wrapper.ShowMessage([Enum].Parse(GetType(PELBEDOR_Net.WhichDisplay), Arg(Request, "Where").Value), Arg(Request, "MessageToShow").Value)
            Case "get_ECRSetup"
                If SetUp IsNot Nothing Then Result = SetUp.Nodes()
            Case "set_ECR_Setup"
                SetUp = New XElement(Arg(Request, "ECRInfo"))
                Wrapper.set_ECR_Setup(ReadSetUp(SetUp))
            Case Else
                Throw New NotSupportedException("Unknown operation " & Name)
        End Select
        Dim Response As New XElement(Ns + (Name & "Response"))
        If Result IsNot Nothing Then Response.Add(New XElement(Ns + (Name & "Result"), Result))
        Return Response
    End Function

    Private Function Arg(ByVal Request As XElement, ByVal Name As String) As XElement
        Dim Found As XElement = Request.Element(Request.Name.Namespace + Name)
        If Found Is Nothing Then Throw New ArgumentException(Request.Name.LocalName & ": " & Name & " is missing")
        Return Found
    End Function

    ''' <summary>
    ''' The first element below Parent with this local name; the clients' types sit in several
    ''' XML namespaces.
    ''' </summary>
    Private Function Field(ByVal Parent As XElement, ByVal Name As String) As String
        Dim Found As XElement = Parent.Descendants().FirstOrDefault(Function(E) E.Name.LocalName = Name)
        If Found Is Nothing Then Return Nothing
        Return Found.Value
    End Function

    ''' <summary>
    ''' What of the service's setup meets the wrapper's: the register family of the model and the
    ''' line settings, whose names are the same on both sides.
    ''' </summary>
    Private Function ReadSetUp(ByVal Element As XElement) As PELBEDOR_Net.ECRSetUp
        Dim Info As New PELBEDOR_Net.ECRSetUp
        Dim Model As String = Field(Element, "ECRModel")
        If Model.EndsWith("XonXoff") Then
            Info.ECR = PELBEDOR_Net.ECRType.Sarema_XonXoff
        ElseIf Model.StartsWith("KABEL") Then
            Info.ECR = PELBEDOR_Net.ECRType.Kabel
        ElseIf Model.StartsWith("RCH") Then
            Info.ECR = PELBEDOR_Net.ECRType.RCH_G
        Else
            Info.ECR = PELBEDOR_Net.ECRType.Olivetti_PDK
        End If
        If Field(Element, "COM") IsNot Nothing Then
            Info.COM_Port = [Enum].Parse(GetType(PELBEDOR_Net.COMPort), Field(Element, "Port"))
            Info.COM_Speed = [Enum].Parse(GetType(PELBEDOR_Net.ComSpeed), Field(Element, "Speed"))
            Info.COM_Parity = [Enum].Parse(GetType(PELBEDOR_Net.ComParity), Field(Element, "Parity"))
            Info.COM_DataBits = [Enum].Parse(GetType(PELBEDOR_Net.ComDataBits), Field(Element, "DataBits"))
            Info.COM_StopBits = [Enum].Parse(GetType(PELBEDOR_Net.ComStopBits), Field(Element, "StopBits"))
        End If
        Return Info
    End Function

    Private Function ReadBill(ByVal Element As XElement) As PELBEDOR_Net.Bill
        Dim Bill As New PELBEDOR_Net.Bill
        Dim Items = Element.Descendants().Where(Function(E) E.Name.LocalName = "Item").ToArray()
        If Items.Length > 0 Then
            ReDim Bill.Items(Items.Length - 1)
            For I As Integer = 0 To Items.Length - 1
                Bill.Items(I).ItemCode = Field(Items(I), "ItemCode")
                Bill.Items(I).Description.Description_1 = Field(Items(I), "Description_1")
                Bill.Items(I).Description.Description_2 = Field(Items(I), "Description_2")
                Bill.Items(I).SubTotal = XmlConvert.ToDecimal(Field(Items(I), "SubTotal"))
                Bill.Items(I).Discount = XmlConvert.ToSingle(Field(Items(I), "Discount"))
                Bill.Items(I).TAX = XmlConvert.ToSingle(Field(Items(I), "TAX"))
                Bill.Items(I).Quantity = XmlConvert.ToInt64(Field(Items(I), "Quantity"))
            Next
        End If
        If Field(Element, "Payed") IsNot Nothing Then Bill.BillPayment.Payed = XmlConvert.ToDecimal(Field(Element, "Payed"))
        Bill.BillPayment.PaymentType = Field(Element, "PaymentType")
        Return Bill
    End Function

End Module
