' Wraps a remote SOAP service in a client class so the program can print a bill, read the ECR
' setup, suggested setup and firmware text, fetch a picture, open a drawer, reset, show a message
' and write the setup. Each operation has a blocking method that passes its arguments to Invoke
' and casts the first result. Each also has two Async overloads that hand the call to InvokeAsync
' with a callback created on first use; that callback rebuilds the completion data into event args
' and raises the matching Completed event. The constructor reads the endpoint from application
' settings, and the shadowed Url and UseDefaultCredentials properties share one flag, so default
' credentials that were switched on automatically for a localhost service are switched off again
' when the address moves elsewhere. The remaining classes and enums are plain XML-serializable
' shapes for the bill, its items and descriptions, serial port settings and tender names.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding name and namespace on this class must match the service description, because
''' SoapHttpClientProtocol uses them to build every request envelope. Each instance keeps its own
''' callback fields and credential flag, so settings on one instance do not carry over to another.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="PELBEDORSoap", [Namespace]:="http://pos-services.example/WebServices/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MarshalByRefObject)),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PELBEDOR
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each OperationCompleted field stays Nothing until the first Async call for its operation,
    ''' then holds one delegate that is reused by every later call of that operation on this
    ''' instance.
    ''' </summary>
    Private Print_BillOperationCompleted As System.Threading.SendOrPostCallback
    
    Private get_ECR_SetUpSuggestedOperationCompleted As System.Threading.SendOrPostCallback
    
    Private get_ECR_FirmwareOperationCompleted As System.Threading.SendOrPostCallback
    
    Private get_PictureOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Open_DrawerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ECR_ResetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ShowMessageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private get_ECRSetupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private set_ECR_SetupOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' False only when the constructor itself turned on default credentials for a localhost
    ''' service; any assignment through the UseDefaultCredentials property sets it to True.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    Public Sub New()
        MyBase.New
        ' This assignment goes through the shadowed Url setter below, not straight to the base
        ' property, so the endpoint is whatever the settings file holds when the instance is
        ' built.
        Me.Url = My.MySettings.Default.UseWebService_PELBEDOR_PELBEDOR
        ' A localhost address on port 1024 or higher gets the current Windows credentials without
        ' the caller asking for them.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' This must come after the line above, because the UseDefaultCredentials setter sets
            ' the flag to True; resetting it here marks the credentials as automatic, so the Url
            ' setter may later remove them.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For any other endpoint the flag is set to True, so later Url changes never touch the
            ' credential setting.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Credentials are cleared only when all three tests pass: the current address is a
            ' localhost service, the credentials were turned on automatically, and the new address
            ' is not local. Example: the settings give localhost on port 8080, so credentials are
            ' on and the flag is False; setting Url to a remote host then turns them off. If the
            ' caller had set UseDefaultCredentials in between, the flag is True and they stay on.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' This writes the base property directly so that the flag stays False; going
                ' through the shadowed setter would mark the choice as explicit.
                MyBase.UseDefaultCredentials = false
            End If
            ' The base URL is replaced only after the check, because that check reads the old
            ' address from MyBase.Url.
            MyBase.Url = value
        End Set
    End Property
    
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            ' Any caller assignment, even one that repeats the current value, counts as an
            ' explicit choice and stops the Url setter from changing the credentials later.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' The Completed events fire only for calls made through the Async overloads. InvokeAsync
    ''' delivers the callback through the synchronization context captured when the call started, so
    ''' a UI caller receives the event on its own thread.
    ''' </summary>
    Public Event Print_BillCompleted As Print_BillCompletedEventHandler
    
    Public Event get_ECR_SetUpSuggestedCompleted As get_ECR_SetUpSuggestedCompletedEventHandler
    
    Public Event get_ECR_FirmwareCompleted As get_ECR_FirmwareCompletedEventHandler
    
    Public Event get_PictureCompleted As get_PictureCompletedEventHandler
    
    Public Event Open_DrawerCompleted As Open_DrawerCompletedEventHandler
    
    Public Event ECR_ResetCompleted As ECR_ResetCompletedEventHandler
    
    Public Event ShowMessageCompleted As ShowMessageCompletedEventHandler
    
    Public Event get_ECRSetupCompleted As get_ECRSetupCompletedEventHandler
    
    Public Event set_ECR_SetupCompleted As set_ECR_SetupCompletedEventHandler
    
    ''' <summary>
    ''' With the Literal use and Wrapped parameter style, the request body is one element named
    ''' after the operation, and each parameter name becomes a child element. Renaming Bill_ToPrint
    ''' would therefore change the XML sent to the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/Print_Bill", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Print_Bill(ByVal Bill_ToPrint As Bill) As String
        ' Invoke serializes the array in parameter order, blocks until the response arrives, and
        ' returns the deserialized outputs with the return value at index 0. A SOAP fault or HTTP
        ' failure is thrown from here instead of being returned.
        Dim results() As Object = Me.Invoke("Print_Bill", New Object() {Bill_ToPrint})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so no caller token comes back in the event args, and this call
    ''' cannot be singled out later through CancelAsync.
    ''' </summary>
    Public Overloads Sub Print_BillAsync(ByVal Bill_ToPrint As Bill)
        Me.Print_BillAsync(Bill_ToPrint, Nothing)
    End Sub
    
    Public Overloads Sub Print_BillAsync(ByVal Bill_ToPrint As Bill, ByVal userState As Object)
        ' The delegate is created once per instance and is not rebuilt on each call.
        If (Me.Print_BillOperationCompleted Is Nothing) Then
            Me.Print_BillOperationCompleted = AddressOf Me.OnPrint_BillOperationCompleted
        End If
        ' The call returns at once; the result, or any error, arrives only through
        ' OnPrint_BillOperationCompleted and the Print_BillCompleted event.
        Me.InvokeAsync("Print_Bill", New Object() {Bill_ToPrint}, Me.Print_BillOperationCompleted, userState)
    End Sub
    
    Private Sub OnPrint_BillOperationCompleted(ByVal arg As Object)
        ' Print_BillCompletedEvent is the hidden backing field that VB creates for the event. When
        ' no handler is attached, the result is dropped and no event args are built.
        If (Not (Me.Print_BillCompletedEvent) Is Nothing) Then
            ' InvokeAsync always hands this callback an InvokeCompletedEventArgs, so the cast
            ' matches what it receives. The Results array is passed on whole, together with Error,
            ' Cancelled and the caller's UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Print_BillCompleted(Me, New Print_BillCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/get_ECR_SetUpSuggested", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_ECR_SetUpSuggested() As String
        ' New Object(-1) {} is an array whose upper bound is -1, that is, zero elements, which
        ' sends an operation element with no children.
        Dim results() As Object = Me.Invoke("get_ECR_SetUpSuggested", New Object(-1) {})
        ' If the response carries no return element, results(0) is Nothing and CType returns
        ' Nothing instead of throwing.
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub get_ECR_SetUpSuggestedAsync()
        Me.get_ECR_SetUpSuggestedAsync(Nothing)
    End Sub
    
    Public Overloads Sub get_ECR_SetUpSuggestedAsync(ByVal userState As Object)
        If (Me.get_ECR_SetUpSuggestedOperationCompleted Is Nothing) Then
            Me.get_ECR_SetUpSuggestedOperationCompleted = AddressOf Me.Onget_ECR_SetUpSuggestedOperationCompleted
        End If
        Me.InvokeAsync("get_ECR_SetUpSuggested", New Object(-1) {}, Me.get_ECR_SetUpSuggestedOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_ECR_SetUpSuggestedOperationCompleted(ByVal arg As Object)
        If (Not (Me.get_ECR_SetUpSuggestedCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent get_ECR_SetUpSuggestedCompleted(Me, New get_ECR_SetUpSuggestedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/get_ECR_Firmware", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_ECR_Firmware() As String
        ' Same pattern as get_ECR_SetUpSuggested: no arguments, and the text result comes from
        ' index 0.
        Dim results() As Object = Me.Invoke("get_ECR_Firmware", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub get_ECR_FirmwareAsync()
        Me.get_ECR_FirmwareAsync(Nothing)
    End Sub
    
    Public Overloads Sub get_ECR_FirmwareAsync(ByVal userState As Object)
        If (Me.get_ECR_FirmwareOperationCompleted Is Nothing) Then
            Me.get_ECR_FirmwareOperationCompleted = AddressOf Me.Onget_ECR_FirmwareOperationCompleted
        End If
        Me.InvokeAsync("get_ECR_Firmware", New Object(-1) {}, Me.get_ECR_FirmwareOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_ECR_FirmwareOperationCompleted(ByVal arg As Object)
        If (Not (Me.get_ECR_FirmwareCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent get_ECR_FirmwareCompleted(Me, New get_ECR_FirmwareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/get_Picture", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_Picture(ByVal ECR As ECRModel) As Image
        ' If the deserialized value is not of the expected type, the CType here throws
        ' InvalidCastException.
        Dim results() As Object = Me.Invoke("get_Picture", New Object() {ECR})
        Return CType(results(0),Image)
    End Function
    
    Public Overloads Sub get_PictureAsync(ByVal ECR As ECRModel)
        Me.get_PictureAsync(ECR, Nothing)
    End Sub
    
    Public Overloads Sub get_PictureAsync(ByVal ECR As ECRModel, ByVal userState As Object)
        If (Me.get_PictureOperationCompleted Is Nothing) Then
            Me.get_PictureOperationCompleted = AddressOf Me.Onget_PictureOperationCompleted
        End If
        ' The ECR argument travels in a one-element array; the callback's event args carry the
        ' picture result, not this argument.
        Me.InvokeAsync("get_Picture", New Object() {ECR}, Me.get_PictureOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_PictureOperationCompleted(ByVal arg As Object)
        If (Not (Me.get_PictureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent get_PictureCompleted(Me, New get_PictureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/Open_Drawer", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub Open_Drawer(ByVal Drawer As Drawers)
        ' No return value is read. The Drawers value is written as its member name, for example
        ' Drawer2, and not as its number.
        Me.Invoke("Open_Drawer", New Object() {Drawer})
    End Sub
    
    Public Overloads Sub Open_DrawerAsync(ByVal Drawer As Drawers)
        Me.Open_DrawerAsync(Drawer, Nothing)
    End Sub
    
    Public Overloads Sub Open_DrawerAsync(ByVal Drawer As Drawers, ByVal userState As Object)
        If (Me.Open_DrawerOperationCompleted Is Nothing) Then
            Me.Open_DrawerOperationCompleted = AddressOf Me.OnOpen_DrawerOperationCompleted
        End If
        Me.InvokeAsync("Open_Drawer", New Object() {Drawer}, Me.Open_DrawerOperationCompleted, userState)
    End Sub
    
    Private Sub OnOpen_DrawerOperationCompleted(ByVal arg As Object)
        If (Not (Me.Open_DrawerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Operations that return nothing raise a plain AsyncCompletedEventArgs, which has
            ' Error, Cancelled and UserState but no result data.
            RaiseEvent Open_DrawerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/ECR_Reset", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ECR_Reset()
        ' Takes no arguments and returns nothing, so the only way to see a failure is the
        ' exception thrown by Invoke.
        Me.Invoke("ECR_Reset", New Object(-1) {})
    End Sub
    
    Public Overloads Sub ECR_ResetAsync()
        Me.ECR_ResetAsync(Nothing)
    End Sub
    
    Public Overloads Sub ECR_ResetAsync(ByVal userState As Object)
        If (Me.ECR_ResetOperationCompleted Is Nothing) Then
            Me.ECR_ResetOperationCompleted = AddressOf Me.OnECR_ResetOperationCompleted
        End If
        Me.InvokeAsync("ECR_Reset", New Object(-1) {}, Me.ECR_ResetOperationCompleted, userState)
    End Sub
    
    Private Sub OnECR_ResetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ECR_ResetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ECR_ResetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/ShowMessage", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ShowMessage(ByVal Where As WhichDisplay, ByVal MessageToShow As String)
        ' The array order must match the parameter order, Where first and MessageToShow second,
        ' because Invoke maps array positions to the parameters of this method.
        Me.Invoke("ShowMessage", New Object() {Where, MessageToShow})
    End Sub
    
    Public Overloads Sub ShowMessageAsync(ByVal Where As WhichDisplay, ByVal MessageToShow As String)
        Me.ShowMessageAsync(Where, MessageToShow, Nothing)
    End Sub
    
    Public Overloads Sub ShowMessageAsync(ByVal Where As WhichDisplay, ByVal MessageToShow As String, ByVal userState As Object)
        If (Me.ShowMessageOperationCompleted Is Nothing) Then
            Me.ShowMessageOperationCompleted = AddressOf Me.OnShowMessageOperationCompleted
        End If
        ' The message text is copied into the argument array when the call starts, so changing the
        ' caller's variable afterward does not affect the request.
        Me.InvokeAsync("ShowMessage", New Object() {Where, MessageToShow}, Me.ShowMessageOperationCompleted, userState)
    End Sub
    
    Private Sub OnShowMessageOperationCompleted(ByVal arg As Object)
        If (Not (Me.ShowMessageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ShowMessageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/get_ECRSetup", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_ECRSetup() As ECRSetUp
        Dim results() As Object = Me.Invoke("get_ECRSetup", New Object(-1) {})
        ' Returns the same ECRSetUp type that set_ECR_Setup takes as its argument.
        Return CType(results(0),ECRSetUp)
    End Function
    
    Public Overloads Sub get_ECRSetupAsync()
        Me.get_ECRSetupAsync(Nothing)
    End Sub
    
    Public Overloads Sub get_ECRSetupAsync(ByVal userState As Object)
        If (Me.get_ECRSetupOperationCompleted Is Nothing) Then
            Me.get_ECRSetupOperationCompleted = AddressOf Me.Onget_ECRSetupOperationCompleted
        End If
        Me.InvokeAsync("get_ECRSetup", New Object(-1) {}, Me.get_ECRSetupOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_ECRSetupOperationCompleted(ByVal arg As Object)
        If (Not (Me.get_ECRSetupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent get_ECRSetupCompleted(Me, New get_ECRSetupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pos-services.example/WebServices/set_ECR_Setup", RequestNamespace:="http://pos-services.example/WebServices/", ResponseNamespace:="http://pos-services.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub set_ECR_Setup(ByVal ECRInfo As ECRSetUp)
        ' Sends the whole ECRSetUp object as one element. A failure is thrown from Invoke, since
        ' there is no return value to check.
        Me.Invoke("set_ECR_Setup", New Object() {ECRInfo})
    End Sub
    
    Public Overloads Sub set_ECR_SetupAsync(ByVal ECRInfo As ECRSetUp)
        Me.set_ECR_SetupAsync(ECRInfo, Nothing)
    End Sub
    
    Public Overloads Sub set_ECR_SetupAsync(ByVal ECRInfo As ECRSetUp, ByVal userState As Object)
        If (Me.set_ECR_SetupOperationCompleted Is Nothing) Then
            Me.set_ECR_SetupOperationCompleted = AddressOf Me.Onset_ECR_SetupOperationCompleted
        End If
        Me.InvokeAsync("set_ECR_Setup", New Object() {ECRInfo}, Me.set_ECR_SetupOperationCompleted, userState)
    End Sub
    
    Private Sub Onset_ECR_SetupOperationCompleted(ByVal arg As Object)
        If (Not (Me.set_ECR_SetupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the other void operations, handlers learn of success only through a Nothing
            ' Error and a False Cancelled.
            RaiseEvent set_ECR_SetupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base class, which cancels the pending call started with this same userState
    ''' object; its Completed event then reports Cancelled as True.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' A string that is not an absolute URI makes the Uri constructor throw UriFormatException.
        ' That exception passes out of the constructor or the Url setter that called this method.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

''' <summary>
''' Root object sent by Print_Bill. XmlSerializer reads and writes the public properties, using the
''' implicit parameterless constructor to create instances when it deserializes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Class Bill
    
    Private idField As String
    
    Private itemsField() As Item
    
    Private billPaymentField As BillPayment
    
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Items is written as a wrapper element with one child per Item. Because IsNullable is False,
    ''' a Nothing entry in the array is left out instead of being written as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property Items() As Item()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
        End Set
    End Property
    
    Public Property BillPayment() As BillPayment
        Get
            Return Me.billPaymentField
        End Get
        Set
            Me.billPaymentField = value
        End Set
    End Property
End Class

''' <summary>
''' One bill line. SubTotal is Decimal, so it keeps exact decimal values, while Discount and TAX are
''' Single, which keeps about seven significant digits; a value such as 0.1 is stored only
''' approximately. Value-type properties are always serialized, so an unset Quantity is sent as 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Class Item
    
    Private itemCodeField As String
    
    ''' <summary>
    ''' Holds a nested Descriptions object with two text lines; if it is left as Nothing, the
    ''' element is omitted from the XML.
    ''' </summary>
    Private descriptionField As Descriptions
    
    Private subTotalField As Decimal
    
    Private discountField As Single
    
    Private tAXField As Single
    
    Private quantityField As Long
    
    Public Property ItemCode() As String
        Get
            Return Me.itemCodeField
        End Get
        Set
            Me.itemCodeField = value
        End Set
    End Property
    
    Public Property Description() As Descriptions
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    Public Property SubTotal() As Decimal
        Get
            Return Me.subTotalField
        End Get
        Set
            Me.subTotalField = value
        End Set
    End Property
    
    Public Property Discount() As Single
        Get
            Return Me.discountField
        End Get
        Set
            Me.discountField = value
        End Set
    End Property
    
    Public Property TAX() As Single
        Get
            Return Me.tAXField
        End Get
        Set
            Me.tAXField = value
        End Set
    End Property
    
    Public Property Quantity() As Long
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
End Class

''' <summary>
''' Two text slots for one item; either may be Nothing, and such a slot is simply omitted from the
''' serialized item.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Class Descriptions
    
    Private description_1Field As String
    
    Private description_2Field As String
    
    Public Property Description_1() As String
        Get
            Return Me.description_1Field
        End Get
        Set
            Me.description_1Field = value
        End Set
    End Property
    
    Public Property Description_2() As String
        Get
            Return Me.description_2Field
        End Get
        Set
            Me.description_2Field = value
        End Set
    End Property
End Class

''' <summary>
''' Serial port settings expressed as enums, which are serialized by member name. A new instance
''' with nothing set sends the first member of each enum: COM1, Even parity, Bits_4 and StopBits_0,
''' together with a TimeOut of 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Class COM
    
    Private portField As COMPort
    
    Private speedField As COMSpeed
    
    Private parityField As COMParity
    
    Private dataBitsField As COMDataBits
    
    Private stopBitsField As COMStopBits
    
    ''' <summary>
    ''' A plain Integer with no range check in this class, so negative or zero values are passed on
    ''' as they are.
    ''' </summary>
    Private timeOutField As Integer
    
    Public Property Port() As COMPort
        Get
            Return Me.portField
        End Get
        Set
            Me.portField = value
        End Set
    End Property
    
    Public Property Speed() As COMSpeed
        Get
            Return Me.speedField
        End Get
        Set
            Me.speedField = value
        End Set
    End Property
    
    Public Property Parity() As COMParity
        Get
            Return Me.parityField
        End Get
        Set
            Me.parityField = value
        End Set
    End Property
    
    Public Property DataBits() As COMDataBits
        Get
            Return Me.dataBitsField
        End Get
        Set
            Me.dataBitsField = value
        End Set
    End Property
    
    Public Property StopBits() As COMStopBits
        Get
            Return Me.stopBitsField
        End Get
        Set
            Me.stopBitsField = value
        End Set
    End Property
    
    Public Property TimeOut() As Integer
        Get
            Return Me.timeOutField
        End Get
        Set
            Me.timeOutField = value
        End Set
    End Property
End Class

''' <summary>
''' Four independent string slots. Any slot left as Nothing is omitted from the XML instead of being
''' sent as an empty element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Class KabelTenders
    
    Private tender1Field As String
    
    Private tender2Field As String
    
    Private tender3Field As String
    
    Private tender4Field As String
    
    Public Property Tender1() As String
        Get
            Return Me.tender1Field
        End Get
        Set
            Me.tender1Field = value
        End Set
    End Property
    
    Public Property Tender2() As String
        Get
            Return Me.tender2Field
        End Get
        Set
            Me.tender2Field = value
        End Set
    End Property
    
    Public Property Tender3() As String
        Get
            Return Me.tender3Field
        End Get
        Set
            Me.tender3Field = value
        End Set
    End Property
    
    Public Property Tender4() As String
        Get
            Return Me.tender4Field
        End Get
        Set
            Me.tender4Field = value
        End Set
    End Property
End Class


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub Print_BillCompletedEventHandler(ByVal sender As Object, ByVal e As Print_BillCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub get_ECR_SetUpSuggestedCompletedEventHandler(ByVal sender As Object, ByVal e As get_ECR_SetUpSuggestedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub get_ECR_FirmwareCompletedEventHandler(ByVal sender As Object, ByVal e As get_ECR_FirmwareCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub get_PictureCompletedEventHandler(ByVal sender As Object, ByVal e As get_PictureCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub Open_DrawerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub ECR_ResetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub ShowMessageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub get_ECRSetupCompletedEventHandler(ByVal sender As Object, ByVal e As get_ECRSetupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub set_ECR_SetupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Enum Drawers
    
    '''<remarks/>
    Drawer1
    
    '''<remarks/>
    Drawer2
    
    '''<remarks/>
    Drawer3
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Enum COMPort
    
    '''<remarks/>
    COM1
    
    '''<remarks/>
    COM2
    
    '''<remarks/>
    COM3
    
    '''<remarks/>
    COM4
    
    '''<remarks/>
    COM5
    
    '''<remarks/>
    COM6
    
    '''<remarks/>
    COM7
    
    '''<remarks/>
    COM8
    
    '''<remarks/>
    COM9
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Enum COMDataBits
    
    '''<remarks/>
    Bits_4
    
    '''<remarks/>
    Bits_5
    
    '''<remarks/>
    Bits_6
    
    '''<remarks/>
    Bits_7
    
    '''<remarks/>
    Bits_8
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Enum COMStopBits
    
    '''<remarks/>
    StopBits_0
    
    '''<remarks/>
    StopBits_1
    
    '''<remarks/>
    StopBits_2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Enum COMParity
    
    '''<remarks/>
    Even
    
    '''<remarks/>
    Odd
    
    '''<remarks/>
    None
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pos-services.example/WebServices/")>  _
Public Class ColorPalette
End Class
