' Calls a remote SOAP service over HTTP and exposes its nine operations through the PELBEDOR proxy
' class, plus the XML data types those operations exchange. Each operation follows one path: a
' blocking method passes the operation name and an argument array to the base Invoke and casts the
' first result. An Async pair passes the same name and arguments to InvokeAsync together with a
' cached callback, and that callback turns the completion data into a typed event. The constructor
' and the shadowed Url and UseDefaultCredentials properties share a flag that decides whether
' moving the endpoint away from a local port switches default credentials off. Bill, Item,
' Descriptions, COM and KabelTenders are plain field-backed classes that the XML serializer reads
' and writes in the service namespace.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<summary>
'''Represents a SOAP client.
'''</summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="PELBEDORSoap", [Namespace]:="http://ecr-service.example/WebServices/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MarshalByRefObject))>  _
Public Class PELBEDOR
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these nine callback fields starts as Nothing and is filled the first time its Async
    ''' method runs, so later calls reuse one delegate instead of building a new one per request.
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
    ''' False only while default credentials were switched on by the constructor for a local
    ''' endpoint; any assignment through the public UseDefaultCredentials property sets it to True,
    ''' which stops the Url setter from later switching credentials off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' The endpoint comes from application settings, and the credential flag is set in both
    ''' branches so the Url setter always sees a defined state.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' This assignment goes through the shadowed Url setter below, so the local-to-remote
        ' credential check runs against whatever the base class holds at this point.
        Me.Url = My.MySettings.Default.UseWebService_PELBEDOR_PELBEDOR
        ' Only a localhost address on port 1024 or higher counts as local; for it, the Windows
        ' credentials of the running process are sent by default.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' This must follow the assignment above, because the shadowed UseDefaultCredentials
            ' setter has just marked the flag as True; resetting it records that the credentials
            ' were chosen here and not by the caller.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' A non-local endpoint leaves the credentials at the base default but marks them as
            ' explicit, so later Url changes never touch them.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows the base Url so that leaving a local endpoint can undo the credentials the
    ''' constructor turned on.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' All three must hold: the current address is local, the caller never set credentials,
            ' and the new address is not local. For example, going from host localhost on port
            ' 8080 to any other host clears default credentials, while going from localhost 8080
            ' to localhost 9090 leaves them as they are.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Written to MyBase directly so the explicit flag stays False; going through the
                ' shadowed property would mark the value as caller-chosen.
                MyBase.UseDefaultCredentials = false
            End If
            ' The new address is stored even when the credential check does nothing.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property only to record that the caller made a choice, which turns off the
    ''' automatic switch in the Url setter.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' These events are raised only from the private On...OperationCompleted callbacks, and only
    ''' when at least one handler is attached at completion time.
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
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/Print_Bill", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Print_Bill(ByVal Bill_ToPrint As Bill) As String
        ' The name string must match the method name in the SOAP attribute above, and the array
        ' order must match the parameter order, because the base class uses both to build the
        ' wrapped literal request.
        Dim results() As Object = Me.Invoke("Print_Bill", New Object() {Bill_ToPrint})
        ' The first element holds the deserialized return value; with Option Strict Off the cast
        ' is still explicit, and a missing value comes back as Nothing.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Passing Nothing as userState leaves the call with no caller token, so completion handlers
    ''' cannot tell overlapping calls of this overload apart.
    ''' </summary>
    Public Overloads Sub Print_BillAsync(ByVal Bill_ToPrint As Bill)
        Me.Print_BillAsync(Bill_ToPrint, Nothing)
    End Sub
    
    Public Overloads Sub Print_BillAsync(ByVal Bill_ToPrint As Bill, ByVal userState As Object)
        ' Lazy creation of the delegate keeps the constructor free of per-operation setup.
        If (Me.Print_BillOperationCompleted Is Nothing) Then
            Me.Print_BillOperationCompleted = AddressOf Me.OnPrint_BillOperationCompleted
        End If
        ' Returns at once; the request runs in the background, and its completion reaches the
        ' cached callback together with the same userState object.
        Me.InvokeAsync("Print_Bill", New Object() {Bill_ToPrint}, Me.Print_BillOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives an InvokeCompletedEventArgs boxed as Object, because a SendOrPostCallback can only
    ''' take a single Object parameter.
    ''' </summary>
    Private Sub OnPrint_BillOperationCompleted(ByVal arg As Object)
        ' Reads the hidden backing field of the event that VB creates, which is Nothing while no
        ' handler is attached, so the cast and the allocation are skipped when nobody listens.
        If (Not (Me.Print_BillCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are copied into the typed event arguments,
            ' so a handler must check Error and Cancelled before it reads any result.
            RaiseEvent Print_BillCompleted(Me, New Print_BillCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/get_ECR_SetUpSuggested", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_ECR_SetUpSuggested() As String
        ' An array declared with upper bound -1 has zero elements, which sends a request with no
        ' parameters.
        Dim results() As Object = Me.Invoke("get_ECR_SetUpSuggested", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub get_ECR_SetUpSuggestedAsync()
        Me.get_ECR_SetUpSuggestedAsync(Nothing)
    End Sub
    
    Public Overloads Sub get_ECR_SetUpSuggestedAsync(ByVal userState As Object)
        ' Same lazy caching as the other Async methods; the callback field is per instance, not
        ' shared between proxies.
        If (Me.get_ECR_SetUpSuggestedOperationCompleted Is Nothing) Then
            Me.get_ECR_SetUpSuggestedOperationCompleted = AddressOf Me.Onget_ECR_SetUpSuggestedOperationCompleted
        End If
        Me.InvokeAsync("get_ECR_SetUpSuggested", New Object(-1) {}, Me.get_ECR_SetUpSuggestedOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_ECR_SetUpSuggestedOperationCompleted(ByVal arg As Object)
        ' Skipping the raise when there are no handlers means a failure in a background call with
        ' no listener goes unnoticed.
        If (Not (Me.get_ECR_SetUpSuggestedCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent get_ECR_SetUpSuggestedCompleted(Me, New get_ECR_SetUpSuggestedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/get_ECR_Firmware", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_ECR_Firmware() As String
        ' Blocks the calling thread until the reply arrives or the base class times out; a SOAP
        ' fault surfaces as an exception from Invoke.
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
        ' The empty argument array must match the empty array used by the blocking version, or the
        ' request would not fit the operation.
        Me.InvokeAsync("get_ECR_Firmware", New Object(-1) {}, Me.get_ECR_FirmwareOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_ECR_FirmwareOperationCompleted(ByVal arg As Object)
        If (Not (Me.get_ECR_FirmwareCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands on the full Results array; the typed event arguments decide which element they
            ' expose.
            RaiseEvent get_ECR_FirmwareCompleted(Me, New get_ECR_FirmwareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/get_Picture", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_Picture(ByVal ECR As ECRModel) As Image
        ' The single ECRModel argument is serialized into the wrapped request element under the
        ' parameter name ECR.
        Dim results() As Object = Me.Invoke("get_Picture", New Object() {ECR})
        ' The XML serializer builds the Image object from the reply, and the cast only changes its
        ' static type.
        Return CType(results(0),Image)
    End Function
    
    Public Overloads Sub get_PictureAsync(ByVal ECR As ECRModel)
        Me.get_PictureAsync(ECR, Nothing)
    End Sub
    
    Public Overloads Sub get_PictureAsync(ByVal ECR As ECRModel, ByVal userState As Object)
        If (Me.get_PictureOperationCompleted Is Nothing) Then
            Me.get_PictureOperationCompleted = AddressOf Me.Onget_PictureOperationCompleted
        End If
        ' The request carries the same one-element array as the blocking call, so both paths send
        ' an identical message.
        Me.InvokeAsync("get_Picture", New Object() {ECR}, Me.get_PictureOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_PictureOperationCompleted(ByVal arg As Object)
        If (Not (Me.get_PictureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent get_PictureCompleted(Me, New get_PictureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/Open_Drawer", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub Open_Drawer(ByVal Drawer As Drawers)
        ' A one-way operation from the caller's view: Invoke still waits for the reply, but its
        ' result array is thrown away, and faults still throw.
        Me.Invoke("Open_Drawer", New Object() {Drawer})
    End Sub
    
    Public Overloads Sub Open_DrawerAsync(ByVal Drawer As Drawers)
        Me.Open_DrawerAsync(Drawer, Nothing)
    End Sub
    
    Public Overloads Sub Open_DrawerAsync(ByVal Drawer As Drawers, ByVal userState As Object)
        If (Me.Open_DrawerOperationCompleted Is Nothing) Then
            Me.Open_DrawerOperationCompleted = AddressOf Me.OnOpen_DrawerOperationCompleted
        End If
        ' Drawers is serialized by member name in XML, so only the three declared members can be
        ' sent.
        Me.InvokeAsync("Open_Drawer", New Object() {Drawer}, Me.Open_DrawerOperationCompleted, userState)
    End Sub
    
    Private Sub OnOpen_DrawerOperationCompleted(ByVal arg As Object)
        If (Not (Me.Open_DrawerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no return value, the plain AsyncCompletedEventArgs is enough, and Invoke
            ' results are dropped.
            RaiseEvent Open_DrawerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/ECR_Reset", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ECR_Reset()
        ' Sends no arguments and returns nothing, so the only way to learn of failure here is an
        ' exception from Invoke.
        Me.Invoke("ECR_Reset", New Object(-1) {})
    End Sub
    
    Public Overloads Sub ECR_ResetAsync()
        Me.ECR_ResetAsync(Nothing)
    End Sub
    
    Public Overloads Sub ECR_ResetAsync(ByVal userState As Object)
        If (Me.ECR_ResetOperationCompleted Is Nothing) Then
            Me.ECR_ResetOperationCompleted = AddressOf Me.OnECR_ResetOperationCompleted
        End If
        ' Completion of this call is reported by ECR_ResetCompleted with only error, cancel and
        ' state data.
        Me.InvokeAsync("ECR_Reset", New Object(-1) {}, Me.ECR_ResetOperationCompleted, userState)
    End Sub
    
    Private Sub OnECR_ResetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ECR_ResetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers still need to check Error, since a failed reset reaches them only through
            ' this property.
            RaiseEvent ECR_ResetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/ShowMessage", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ShowMessage(ByVal Where As WhichDisplay, ByVal MessageToShow As String)
        ' Order matters: the display target comes first and the text second, matching the
        ' parameter order of the service method.
        Me.Invoke("ShowMessage", New Object() {Where, MessageToShow})
    End Sub
    
    Public Overloads Sub ShowMessageAsync(ByVal Where As WhichDisplay, ByVal MessageToShow As String)
        Me.ShowMessageAsync(Where, MessageToShow, Nothing)
    End Sub
    
    Public Overloads Sub ShowMessageAsync(ByVal Where As WhichDisplay, ByVal MessageToShow As String, ByVal userState As Object)
        If (Me.ShowMessageOperationCompleted Is Nothing) Then
            Me.ShowMessageOperationCompleted = AddressOf Me.OnShowMessageOperationCompleted
        End If
        ' MessageToShow may be Nothing; the serializer then sends the element as absent or empty,
        ' and what the service does with that is decided remotely.
        Me.InvokeAsync("ShowMessage", New Object() {Where, MessageToShow}, Me.ShowMessageOperationCompleted, userState)
    End Sub
    
    Private Sub OnShowMessageOperationCompleted(ByVal arg As Object)
        If (Not (Me.ShowMessageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only completion status; no text or value comes back from this operation.
            RaiseEvent ShowMessageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/get_ECRSetup", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function get_ECRSetup() As ECRSetUp
        ' Returns the whole setup structure that set_ECR_Setup accepts, so the usual flow is to
        ' read it, change fields and send it back.
        Dim results() As Object = Me.Invoke("get_ECRSetup", New Object(-1) {})
        ' The cast fails at run time if the reply holds anything other than an ECRSetUp or
        ' Nothing.
        Return CType(results(0),ECRSetUp)
    End Function
    
    Public Overloads Sub get_ECRSetupAsync()
        Me.get_ECRSetupAsync(Nothing)
    End Sub
    
    Public Overloads Sub get_ECRSetupAsync(ByVal userState As Object)
        If (Me.get_ECRSetupOperationCompleted Is Nothing) Then
            Me.get_ECRSetupOperationCompleted = AddressOf Me.Onget_ECRSetupOperationCompleted
        End If
        ' The Async path also uses the name get_ECRSetup, without the underscore found in
        ' set_ECR_Setup and get_ECR_SetUpSuggested; each name must match its own SOAP attribute
        ' exactly.
        Me.InvokeAsync("get_ECRSetup", New Object(-1) {}, Me.get_ECRSetupOperationCompleted, userState)
    End Sub
    
    Private Sub Onget_ECRSetupOperationCompleted(ByVal arg As Object)
        If (Not (Me.get_ECRSetupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent get_ECRSetupCompleted(Me, New get_ECRSetupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ecr-service.example/WebServices/set_ECR_Setup", RequestNamespace:="http://ecr-service.example/WebServices/", ResponseNamespace:="http://ecr-service.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub set_ECR_Setup(ByVal ECRInfo As ECRSetUp)
        ' The whole ECRInfo object is serialized into one request, so fields left unset are sent
        ' with their default values.
        Me.Invoke("set_ECR_Setup", New Object() {ECRInfo})
    End Sub
    
    Public Overloads Sub set_ECR_SetupAsync(ByVal ECRInfo As ECRSetUp)
        Me.set_ECR_SetupAsync(ECRInfo, Nothing)
    End Sub
    
    Public Overloads Sub set_ECR_SetupAsync(ByVal ECRInfo As ECRSetUp, ByVal userState As Object)
        If (Me.set_ECR_SetupOperationCompleted Is Nothing) Then
            Me.set_ECR_SetupOperationCompleted = AddressOf Me.Onset_ECR_SetupOperationCompleted
        End If
        ' Send the same userState object later to CancelAsync to stop this particular request.
        Me.InvokeAsync("set_ECR_Setup", New Object() {ECRInfo}, Me.set_ECR_SetupOperationCompleted, userState)
    End Sub
    
    Private Sub Onset_ECR_SetupOperationCompleted(ByVal arg As Object)
        If (Not (Me.set_ECR_SetupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Success only means no error and no cancel; the service returns no confirmation
            ' value.
            RaiseEvent set_ECR_SetupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base class, which matches pending requests by the userState object given to
    ''' the Async call; calls made through the overloads without userState pass Nothing.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides local by host name and port only; it does not resolve the host or look at the path.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal urlToCheck As String) As Boolean
        ' Nothing returns False before System.Uri is built; other input that is not an absolute
        ' URI makes the Uri constructor throw.
        If ((urlToCheck Is Nothing)  _
                    OrElse (urlToCheck Is String.Empty)) Then
            Return false
        End If
        Dim wsUri As System.Uri = New System.Uri(urlToCheck)
        ' The port test uses the port after defaults are applied, so a localhost address with no
        ' port counts as port 80 and is not treated as local. A loopback IP written as numbers
        ' also fails, because only the host name localhost matches, in any letter case.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        ' Every other case, including remote hosts on high ports, is treated as not local.
        Return false
    End Function
End Class

''' <summary>
''' Request data for Print_Bill: one ID, a list of line items and a payment part; the XML serializer
''' maps each public property to an element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
Public Class Bill
    
    Private idField As String
    
    ''' <summary>
    ''' Kept as an array so the serializer can write it as a wrapped list of Item elements.
    ''' </summary>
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
    ''' IsNullable False means Nothing entries in the array are left out of the XML rather than
    ''' written as nil elements.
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
''' One bill line; the class only stores values and computes nothing, so any total, discount or tax
''' rules are applied elsewhere.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
Public Class Item
    
    Private itemCodeField As String
    
    Private descriptionField As Descriptions
    
    ''' <summary>
    ''' Decimal keeps money amounts exact, unlike the Single fields below.
    ''' </summary>
    Private subTotalField As Decimal
    
    ''' <summary>
    ''' Single is a binary floating type, so a value such as 0.1 cannot be stored exactly and may
    ''' show rounding after arithmetic.
    ''' </summary>
    Private discountField As Single
    
    Private tAXField As Single
    
    ''' <summary>
    ''' Long allows whole quantities only; fractional amounts cannot be sent in this field.
    ''' </summary>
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
''' Two separate text lines for one item, serialized as Description_1 and Description_2 under Item's
''' Description element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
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
''' Serial line settings, each limited to the members of its enum, so the XML can carry only values
''' declared there.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
Public Class COM
    
    Private portField As COMPort
    
    Private speedField As COMSpeed
    
    Private parityField As COMParity
    
    Private dataBitsField As COMDataBits
    
    Private stopBitsField As COMStopBits
    
    ''' <summary>
    ''' A plain Integer with no unit or range check in this class; zero and negative values are sent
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
''' Four independent text slots; nothing here checks them or ties them to Bill, so their meaning is
''' set by the code that fills them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
Public Class KabelTenders
    
    ''' <summary>
    ''' Each slot defaults to Nothing and is serialized only if set.
    ''' </summary>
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ecr-service.example/WebServices/")>  _
Public Enum WhichDisplay
    
    '''<remarks/>
    [Operator]
    
    '''<remarks/>
    Customer
    
    '''<remarks/>
    Both
End Enum
