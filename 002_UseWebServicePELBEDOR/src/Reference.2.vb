' Defines the data shapes and async completion results exchanged with the ECR web service. Each
' data class is a property bag that XmlSerializer writes to and reads from SOAP messages in the
' service's namespace. ECRSetUp is the root of a setup tree: it pairs an ECRModel value and a COM
' member with ECR_Details, which holds one XonXoffDetails and one KabelDetails. Each of those
' pairs a PLU table of Single values with a tenders block. The completed-event-args classes wrap
' the object array of a finished asynchronous call, and their Result property rethrows any error
' or cancellation before converting the first element to the call's return type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The attributes on every data class here follow one pattern. Serializable allows runtime
''' serialization of the object graph. DebuggerStepThrough makes the debugger skip the trivial
''' accessors. XmlType puts the type and its member elements in the service's namespace, so changing
''' that namespace changes every element name written for these properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Class KabelPLU
    Inherits Object
    
    ''' <summary>
    ''' Fifteen Single slots are exposed as PLU1 to PLU15. Single keeps about seven significant
    ''' digits, so 0.1 is held as 0.100000001490116, and a PLU element missing from an incoming
    ''' message leaves its slot at 0.
    ''' </summary>
    Private pLU1Field As Single
    
    Private pLU2Field As Single
    
    Private pLU3Field As Single
    
    Private pLU4Field As Single
    
    Private pLU5Field As Single
    
    Private pLU6Field As Single
    
    Private pLU7Field As Single
    
    Private pLU8Field As Single
    
    Private pLU9Field As Single
    
    Private pLU10Field As Single
    
    Private pLU11Field As Single
    
    Private pLU12Field As Single
    
    Private pLU13Field As Single
    
    Private pLU14Field As Single
    
    Private pLU15Field As Single
    
    '''<remarks/>
    Public Property PLU1() As Single
        Get
            Return Me.pLU1Field
        End Get
        Set
            ' This is a plain pass-through, like every read/write property here. There is no range
            ' check, rounding or change notification, so any Single, including a negative value or
            ' NaN, is stored and serialized exactly as given.
            Me.pLU1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU2() As Single
        Get
            Return Me.pLU2Field
        End Get
        Set
            Me.pLU2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU3() As Single
        Get
            Return Me.pLU3Field
        End Get
        Set
            Me.pLU3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU4() As Single
        Get
            Return Me.pLU4Field
        End Get
        Set
            Me.pLU4Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU5() As Single
        Get
            Return Me.pLU5Field
        End Get
        Set
            Me.pLU5Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU6() As Single
        Get
            Return Me.pLU6Field
        End Get
        Set
            Me.pLU6Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU7() As Single
        Get
            Return Me.pLU7Field
        End Get
        Set
            Me.pLU7Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU8() As Single
        Get
            Return Me.pLU8Field
        End Get
        Set
            Me.pLU8Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU9() As Single
        Get
            Return Me.pLU9Field
        End Get
        Set
            Me.pLU9Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU10() As Single
        Get
            Return Me.pLU10Field
        End Get
        Set
            Me.pLU10Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU11() As Single
        Get
            Return Me.pLU11Field
        End Get
        Set
            Me.pLU11Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU12() As Single
        Get
            Return Me.pLU12Field
        End Get
        Set
            Me.pLU12Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU13() As Single
        Get
            Return Me.pLU13Field
        End Get
        Set
            Me.pLU13Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU14() As Single
        Get
            Return Me.pLU14Field
        End Get
        Set
            Me.pLU14Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU15() As Single
        Get
            Return Me.pLU15Field
        End Get
        Set
            Me.pLU15Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Class KabelDetails
    Inherits Object
    
    ''' <summary>
    ''' The nested PLU table stays Nothing until it is assigned or an incoming message contains the
    ''' element, so callers must check it before reading PLU1 and the rest. XmlSerializer leaves a
    ''' Nothing member out of the written XML.
    ''' </summary>
    Private pLUField As KabelPLU
    
    ''' <summary>
    ''' The tenders block follows the same Nothing-until-set rule as pLUField, and the two members
    ''' are independent: either may be filled without the other.
    ''' </summary>
    Private tendersField As KabelTenders
    
    '''<remarks/>
    Public Property PLU() As KabelPLU
        Get
            Return Me.pLUField
        End Get
        Set
            Me.pLUField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tenders() As KabelTenders
        Get
            Return Me.tendersField
        End Get
        Set
            Me.tendersField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Class XonXoffTenders
    Inherits Object
    
    ''' <summary>
    ''' Three strings, not numbers, are stored here. A Nothing value is omitted from the written
    ''' XML, while an empty string is written as an empty element, so the two cases reach the other
    ''' side differently.
    ''' </summary>
    Private tender1Field As String
    
    Private tender2Field As String
    
    Private tender3Field As String
    
    '''<remarks/>
    Public Property Tender1() As String
        Get
            Return Me.tender1Field
        End Get
        Set
            Me.tender1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tender2() As String
        Get
            Return Me.tender2Field
        End Get
        Set
            Me.tender2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tender3() As String
        Get
            Return Me.tender3Field
        End Get
        Set
            Me.tender3Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Class XonXoffPLU
    Inherits Object
    
    ''' <summary>
    ''' There are ten Single slots, five fewer than KabelPLU, so the two PLU classes are not
    ''' interchangeable and code copying between them must stop at PLU10.
    ''' </summary>
    Private pLU1Field As Single
    
    Private pLU2Field As Single
    
    Private pLU3Field As Single
    
    Private pLU4Field As Single
    
    Private pLU5Field As Single
    
    Private pLU6Field As Single
    
    Private pLU7Field As Single
    
    Private pLU8Field As Single
    
    Private pLU9Field As Single
    
    Private pLU10Field As Single
    
    '''<remarks/>
    Public Property PLU1() As Single
        Get
            Return Me.pLU1Field
        End Get
        Set
            Me.pLU1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU2() As Single
        Get
            Return Me.pLU2Field
        End Get
        Set
            Me.pLU2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU3() As Single
        Get
            Return Me.pLU3Field
        End Get
        Set
            Me.pLU3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU4() As Single
        Get
            Return Me.pLU4Field
        End Get
        Set
            Me.pLU4Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU5() As Single
        Get
            Return Me.pLU5Field
        End Get
        Set
            Me.pLU5Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU6() As Single
        Get
            Return Me.pLU6Field
        End Get
        Set
            Me.pLU6Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU7() As Single
        Get
            Return Me.pLU7Field
        End Get
        Set
            Me.pLU7Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU8() As Single
        Get
            Return Me.pLU8Field
        End Get
        Set
            Me.pLU8Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU9() As Single
        Get
            Return Me.pLU9Field
        End Get
        Set
            Me.pLU9Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PLU10() As Single
        Get
            Return Me.pLU10Field
        End Get
        Set
            Me.pLU10Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Class XonXoffDetails
    Inherits Object
    
    ''' <summary>
    ''' This mirrors KabelDetails but uses the XonXoff PLU and tenders types. A missing element
    ''' again leaves the member Nothing, and a missing PLU value inside it leaves 0.
    ''' </summary>
    Private pLUField As XonXoffPLU
    
    Private tendersField As XonXoffTenders
    
    '''<remarks/>
    Public Property PLU() As XonXoffPLU
        Get
            Return Me.pLUField
        End Get
        Set
            Me.pLUField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tenders() As XonXoffTenders
        Get
            Return Me.tendersField
        End Get
        Set
            Me.tendersField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Class ECR_Details
    Inherits Object
    
    ''' <summary>
    ''' The property name becomes the XML element name unchanged, so renaming the property renames
    ''' the element the serializer writes and expects for this branch.
    ''' </summary>
    Private sAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoffField As XonXoffDetails
    
    ''' <summary>
    ''' Either branch may be Nothing or filled. Nothing here ties the filled branch to the model
    ''' chosen in ECRSetUp.ECRModel, so callers must keep the two consistent themselves.
    ''' </summary>
    Private kabelField As KabelDetails
    
    '''<remarks/>
    Public Property SAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoff() As XonXoffDetails
        Get
            Return Me.sAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoffField
        End Get
        Set
            Me.sAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoffField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Kabel() As KabelDetails
        Get
            Return Me.kabelField
        End Get
        Set
            Me.kabelField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Class ECRSetUp
    Inherits Object
    
    ''' <summary>
    ''' The enum is serialized by member name, so ECRModel.KABEL_Piccolino is written as the text
    ''' KABEL_Piccolino. Because it is a value type, it defaults to IBM_EntrySeries_01_XonXoff, the
    ''' first member, when never set. Renaming an enum member changes the text on the wire.
    ''' </summary>
    Private eCRModelField As ECRModel
    
    ''' <summary>
    ''' The details tree is Nothing until assigned, so a setup can carry a model with no details at
    ''' all.
    ''' </summary>
    Private eCRDetailsField As ECR_Details
    
    ''' <summary>
    ''' The COM member has the same name as its type, and like ECRDetails it stays Nothing, and is
    ''' omitted from the XML, until something assigns it.
    ''' </summary>
    Private cOMField As COM
    
    '''<remarks/>
    Public Property ECRModel() As ECRModel
        Get
            Return Me.eCRModelField
        End Get
        Set
            Me.eCRModelField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ECRDetails() As ECR_Details
        Get
            Return Me.eCRDetailsField
        End Get
        Set
            Me.eCRDetailsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property COM() As COM
        Get
            Return Me.cOMField
        End Get
        Set
            Me.cOMField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Image))>  _
Public MustInherit Class MarshalByRefObject
    
    ''' <summary>
    ''' This class is declared here, so within this namespace the name resolves to it rather than
    ''' System.MarshalByRefObject. It is MustInherit, and XmlInclude lets the serializer accept an
    ''' Image wherever this base type is declared. The public parameterless constructor satisfies
    ''' XmlSerializer's need for one.
    ''' </summary>
    Public Sub New()
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public MustInherit Class Image
    Inherits MarshalByRefObject
    
    ''' <summary>
    ''' Tag is typed Object, so the serializer writes the assigned value with an xsi:type marker. It
    ''' throws InvalidOperationException for runtime types it was not told about.
    ''' </summary>
    Private tagField As Object
    
    ''' <summary>
    ''' The palette is a nested object that stays Nothing until assigned and is then serialized as
    ''' its own element.
    ''' </summary>
    Private paletteField As ColorPalette
    
    ''' <summary>
    ''' Although Public, this constructor can only run as part of a derived class's construction,
    ''' because Image is MustInherit.
    ''' </summary>
    Public Sub New()
    End Sub
    
    '''<remarks/>
    Public Property Tag() As Object
        Get
            Return Me.tagField
        End Get
        Set
            Me.tagField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Palette() As ColorPalette
        Get
            Return Me.paletteField
        End Get
        Set
            Me.paletteField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class BillPayment
    Inherits Object
    
    ''' <summary>
    ''' Payed uses Decimal, unlike the Single PLU fields, so an amount such as 12.35 keeps its exact
    ''' base-10 value through serialization.
    ''' </summary>
    Private payedField As Decimal
    
    ''' <summary>
    ''' PaymentType is an unconstrained string, and no code here checks it against the tender names
    ''' in the setup classes.
    ''' </summary>
    Private paymentTypeField As String
    
    '''<remarks/>
    Public Property Payed() As Decimal
        Get
            Return Me.payedField
        End Get
        Set
            Me.payedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PaymentType() As String
        Get
            Return Me.paymentTypeField
        End Get
        Set
            Me.paymentTypeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Print_BillCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This array is supplied to the constructor, and Result reads only its first element.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The constructor is Friend, so only code in the same assembly creates these args. Exception
    ''' and cancelled go to the base class so that Error and Cancelled report the call's outcome.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array reference is kept as given, so any later change to that array shows through
        ' Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when the
            ' call failed, or an InvalidOperationException when it was cancelled. Because of this,
            ' Result does not return a value from a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' CType converts the first element to String, and a Nothing element comes back as
            ' Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class get_ECR_SetUpSuggestedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The constructor stores the outcome in the base class and the array here, in the same way as
    ''' Print_BillCompletedEventArgs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' This uses the same check-then-read order as Print_BillCompletedEventArgs.Result.
            ' Reading the array before the check would hide a failed call's error behind an empty
            ' or partial result.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class get_ECR_FirmwareCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The outcome goes to the base class and the results array is kept for Result, as in the other
    ''' completed-event-args classes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' The error or cancellation check runs first, and only then is the first element
            ' converted to String.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class get_PictureCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' This constructor has the same pattern as the other args classes, but its Result yields an
    ''' Image rather than a String.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Image
        Get
            ' An error or cancellation surfaces here as an exception before the cast below is
            ' attempted.
            Me.RaiseExceptionIfNecessary
            ' CType here is a reference cast to Image, so the first element must be an object
            ' derived from Image, or Nothing; any other type raises InvalidCastException.
            Return CType(Me.results(0),Image)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class get_ECRSetupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' This constructor follows the same pattern as the other args classes. The stored array's
    ''' first element is expected to hold the setup tree.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ECRSetUp
        Get
            Me.RaiseExceptionIfNecessary
            ' This is a reference cast to ECRSetUp, so a Nothing element yields Nothing and an
            ' element of any other type raises InvalidCastException. Callers should also expect
            ' Nothing members inside the returned tree.
            Return CType(Me.results(0),ECRSetUp)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Enum COMSpeed
    
    '''<remarks/>
    Bps_4800
    
    '''<remarks/>
    Bps_9600
    
    '''<remarks/>
    Bps_19200
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Enum ECRModel
    
    '''<remarks/>
    IBM_EntrySeries_01_XonXoff
    
    '''<remarks/>
    IBM_EntrySeries_02_XonXoff
    
    '''<remarks/>
    KABEL_Piccolino
    
    '''<remarks/>
    MWCR_S500A_XonXoff
    
    '''<remarks/>
    OLIVETTI_Crf_4080_Logic_Step2
    
    '''<remarks/>
    OLIVETTI_Crf_Pj
    
    '''<remarks/>
    OLIVETTI_Crf_Ej
    
    '''<remarks/>
    Olivetti_Crf_Logic
    
    '''<remarks/>
    OLIVETTI_Yard_80
    
    '''<remarks/>
    OLIVETTI_Open
    
    '''<remarks/>
    OLIVETTI_ORS_8000_David
    
    '''<remarks/>
    OLIVETTI_Prt100f
    
    '''<remarks/>
    OLIVETTI_Nettuna_100
    
    '''<remarks/>
    OLIVETTI_Nettuna_200
    
    '''<remarks/>
    OLIVETTI_Nettuna_400
    
    '''<remarks/>
    OLIVETTI_Nettuna_500
    
    '''<remarks/>
    OLIVETTI_Nettuna_600
    
    '''<remarks/>
    ROYAL_Cms_2_Ps
    
    '''<remarks/>
    ROYAL_Cms_400_Dialog_Step2
    
    '''<remarks/>
    ROYAL_Cms_Dialog
    
    '''<remarks/>
    ROYAL_Cms_Ej
    
    '''<remarks/>
    ROYAL_Nettuna_100
    
    '''<remarks/>
    ROYAL_Nettuna_200
    
    '''<remarks/>
    ROYAL_Nettuna_400
    
    '''<remarks/>
    ROYAL_Nettuna_500
    
    '''<remarks/>
    ROYAL_Nettuna_600
    
    '''<remarks/>
    ROYAL_Open
    
    '''<remarks/>
    SAREMA_Extra_XonXoff
    
    '''<remarks/>
    SAREMA_Frontiera_Sx3_XonXoff
    
    '''<remarks/>
    SAREMA_Record_XonXoff
    
    '''<remarks/>
    ELSI_R503_XonXoff
    
    '''<remarks/>
    ELSI_R1000_XonXoff
    
    '''<remarks/>
    SICO_6000_XonXoff
    
    '''<remarks/>
    SICO_Club_XonXoff
    
    '''<remarks/>
    YARD_Actual_T
    
    '''<remarks/>
    YARD_Alladia_Fd
    
    '''<remarks/>
    YARD_Alladia_Ej
    
    '''<remarks/>
    YARD_Nettuna_100
    
    '''<remarks/>
    YARD_Nettuna_200
    
    '''<remarks/>
    YARD_Nettuna_400
    
    '''<remarks/>
    YARD_Nettuna_500
    
    '''<remarks/>
    YARD_Nettuna_600
    
    '''<remarks/>
    YARD_Twelve
    
    '''<remarks/>
    UNDERWOOD_Umf_38_Format_Step2
    
    '''<remarks/>
    UNDERWOOD_Umf_Format
    
    '''<remarks/>
    UNDERWOOD_Nettuna_100
    
    '''<remarks/>
    UNDERWOOD_Nettuna_200
    
    '''<remarks/>
    UNDERWOOD_Nettuna_400
    
    '''<remarks/>
    UNDERWOOD_Nettuna_500
    
    '''<remarks/>
    UNDERWOOD_Nettuna_600
    
    '''<remarks/>
    UNDERWOOD_Open
    
    '''<remarks/>
    UNDERWOOD_Umf_2p
    
    '''<remarks/>
    UNDERWOOD_Umf_Ej
    
    '''<remarks/>
    RCH_G1200
    
    '''<remarks/>
    RCH_G2000
    
    '''<remarks/>
    RCH_G3000
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ecrservice.example/WebServices/")>  _
Public Enum WhichDisplay
    
    '''<remarks/>
    [Operator]
    
    '''<remarks/>
    Customer
    
    '''<remarks/>
    Both
End Enum
