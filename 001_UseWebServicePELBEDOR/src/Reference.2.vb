' Defines the data shapes and asynchronous-result wrappers that a SOAP client in the
' UseWebService.PELBEDOR namespace exchanges with its web service, with XmlSerializer mapping each
' public property to an XML element in the service's namespace. ECRSetUp is the root of the setup
' tree: it holds an ECRModel value, an ECR_Details that pairs an XonXoffDetails and a
' KabelDetails, and a COM value. Each details class joins a block of Single PLU values with a
' block of tender strings. The CompletedEventArgs classes keep the object array handed over when
' an asynchronous call finishes and expose its first element as a typed Result.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class KabelPLU
    
    ''' <summary>
    ''' Single fields start at 0, and XmlSerializer leaves a field untouched when its element is
    ''' absent, so a PLU left out of the reply reads back as 0, the same as an explicit zero.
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
    
    ''' <summary>
    ''' The element name is taken from the property name, so renaming PLU1 changes the XML the
    ''' service must send or accept.
    ''' </summary>
    Public Property PLU1() As Single
        Get
            Return Me.pLU1Field
        End Get
        Set
            ' The value is stored with no range check; negative values and NaN are kept and
            ' serialized as they are.
            Me.pLU1Field = value
        End Set
    End Property
    
    Public Property PLU2() As Single
        Get
            Return Me.pLU2Field
        End Get
        Set
            Me.pLU2Field = value
        End Set
    End Property
    
    Public Property PLU3() As Single
        Get
            Return Me.pLU3Field
        End Get
        Set
            Me.pLU3Field = value
        End Set
    End Property
    
    Public Property PLU4() As Single
        Get
            Return Me.pLU4Field
        End Get
        Set
            Me.pLU4Field = value
        End Set
    End Property
    
    Public Property PLU5() As Single
        Get
            Return Me.pLU5Field
        End Get
        Set
            Me.pLU5Field = value
        End Set
    End Property
    
    Public Property PLU6() As Single
        Get
            Return Me.pLU6Field
        End Get
        Set
            Me.pLU6Field = value
        End Set
    End Property
    
    Public Property PLU7() As Single
        Get
            Return Me.pLU7Field
        End Get
        Set
            Me.pLU7Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' KabelPLU exposes fifteen of these slots, PLU1 to PLU15, while XonXoffPLU stops at PLU10, so
    ''' code that copies between the two must decide what to do with PLU11 to PLU15.
    ''' </summary>
    Public Property PLU8() As Single
        Get
            Return Me.pLU8Field
        End Get
        Set
            Me.pLU8Field = value
        End Set
    End Property
    
    Public Property PLU9() As Single
        Get
            Return Me.pLU9Field
        End Get
        Set
            Me.pLU9Field = value
        End Set
    End Property
    
    Public Property PLU10() As Single
        Get
            Return Me.pLU10Field
        End Get
        Set
            Me.pLU10Field = value
        End Set
    End Property
    
    Public Property PLU11() As Single
        Get
            Return Me.pLU11Field
        End Get
        Set
            Me.pLU11Field = value
        End Set
    End Property
    
    Public Property PLU12() As Single
        Get
            Return Me.pLU12Field
        End Get
        Set
            Me.pLU12Field = value
        End Set
    End Property
    
    Public Property PLU13() As Single
        Get
            Return Me.pLU13Field
        End Get
        Set
            Me.pLU13Field = value
        End Set
    End Property
    
    Public Property PLU14() As Single
        Get
            Return Me.pLU14Field
        End Get
        Set
            Me.pLU14Field = value
        End Set
    End Property
    
    Public Property PLU15() As Single
        Get
            Return Me.pLU15Field
        End Get
        Set
            Me.pLU15Field = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class KabelDetails
    
    ''' <summary>
    ''' Reference-typed fields stay Nothing when the reply omits the element, so callers must test
    ''' PLU and Tenders before reading their members.
    ''' </summary>
    Private pLUField As KabelPLU
    
    Private tendersField As KabelTenders
    
    Public Property PLU() As KabelPLU
        Get
            Return Me.pLUField
        End Get
        Set
            Me.pLUField = value
        End Set
    End Property
    
    ''' <summary>
    ''' KabelTenders is serialized through this property under the element name Tenders, the same
    ''' element name that XonXoffDetails uses for its own tenders type.
    ''' </summary>
    Public Property Tenders() As KabelTenders
        Get
            Return Me.tendersField
        End Get
        Set
            Me.tendersField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class XonXoffTenders
    
    ''' <summary>
    ''' String tenders stay Nothing, not an empty string, when the element is missing from the XML.
    ''' </summary>
    Private tender1Field As String
    
    Private tender2Field As String
    
    Private tender3Field As String
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class XonXoffPLU
    
    ''' <summary>
    ''' This class has ten Single slots, PLU1 to PLU10, each starting at 0 like those of KabelPLU.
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
    
    Public Property PLU1() As Single
        Get
            Return Me.pLU1Field
        End Get
        Set
            Me.pLU1Field = value
        End Set
    End Property
    
    Public Property PLU2() As Single
        Get
            Return Me.pLU2Field
        End Get
        Set
            Me.pLU2Field = value
        End Set
    End Property
    
    Public Property PLU3() As Single
        Get
            Return Me.pLU3Field
        End Get
        Set
            Me.pLU3Field = value
        End Set
    End Property
    
    Public Property PLU4() As Single
        Get
            Return Me.pLU4Field
        End Get
        Set
            Me.pLU4Field = value
        End Set
    End Property
    
    Public Property PLU5() As Single
        Get
            Return Me.pLU5Field
        End Get
        Set
            Me.pLU5Field = value
        End Set
    End Property
    
    Public Property PLU6() As Single
        Get
            Return Me.pLU6Field
        End Get
        Set
            Me.pLU6Field = value
        End Set
    End Property
    
    Public Property PLU7() As Single
        Get
            Return Me.pLU7Field
        End Get
        Set
            Me.pLU7Field = value
        End Set
    End Property
    
    Public Property PLU8() As Single
        Get
            Return Me.pLU8Field
        End Get
        Set
            Me.pLU8Field = value
        End Set
    End Property
    
    Public Property PLU9() As Single
        Get
            Return Me.pLU9Field
        End Get
        Set
            Me.pLU9Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' PLU10 is the last slot here; a PLU11 element in incoming XML has no property to receive it
    ''' and is not stored.
    ''' </summary>
    Public Property PLU10() As Single
        Get
            Return Me.pLU10Field
        End Get
        Set
            Me.pLU10Field = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class XonXoffDetails
    
    ''' <summary>
    ''' Like KabelDetails, this holds a PLU block and a tenders block that are each Nothing until
    ''' set or deserialized.
    ''' </summary>
    Private pLUField As XonXoffPLU
    
    Private tendersField As XonXoffTenders
    
    Public Property PLU() As XonXoffPLU
        Get
            Return Me.pLUField
        End Get
        Set
            Me.pLUField = value
        End Set
    End Property
    
    Public Property Tenders() As XonXoffTenders
        Get
            Return Me.tendersField
        End Get
        Set
            Me.tendersField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class ECR_Details
    
    ''' <summary>
    ''' The long property name is the element name on the wire, so it must match the service's
    ''' schema exactly, underscores included.
    ''' </summary>
    Private sAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoffField As XonXoffDetails
    
    ''' <summary>
    ''' The two branches are independent fields, so a reply may fill either one, both or neither.
    ''' </summary>
    Private kabelField As KabelDetails
    
    Public Property SAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoff() As XonXoffDetails
        Get
            Return Me.sAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoffField
        End Get
        Set
            Me.sAREMA_MWCR_SICO_ELSI_IBM_EntrySeries_XonXoffField = value
        End Set
    End Property
    
    Public Property Kabel() As KabelDetails
        Get
            Return Me.kabelField
        End Get
        Set
            Me.kabelField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class ECRSetUp
    
    ''' <summary>
    ''' An enum field defaults to the member with value 0, the first one declared in ECRModel, so a
    ''' missing element cannot be told apart from an explicit choice of that model.
    ''' </summary>
    Private eCRModelField As ECRModel
    
    Private eCRDetailsField As ECR_Details
    
    ''' <summary>
    ''' Like the details branch, this field is Nothing until a value is assigned or deserialized.
    ''' </summary>
    Private cOMField As COM
    
    Public Property ECRModel() As ECRModel
        Get
            Return Me.eCRModelField
        End Get
        Set
            Me.eCRModelField = value
        End Set
    End Property
    
    Public Property ECRDetails() As ECR_Details
        Get
            Return Me.eCRDetailsField
        End Get
        Set
            Me.eCRDetailsField = value
        End Set
    End Property
    
    Public Property COM() As COM
        Get
            Return Me.cOMField
        End Get
        Set
            Me.cOMField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class ColorPalette
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Image))>  _
Partial Public MustInherit Class MarshalByRefObject
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public MustInherit Class Image
    Inherits UseWebService.PELBEDOR.MarshalByRefObject
    
    ''' <summary>
    ''' This Image and its base MarshalByRefObject are classes of this namespace. Inside
    ''' UseWebService.PELBEDOR those names resolve to them, so code here needs the full name to
    ''' reach System.Drawing.Image or System.MarshalByRefObject.
    ''' </summary>
    Private tagField As Object
    
    ''' <summary>
    ''' Palette is Nothing until set; ColorPalette has no members here, so it serializes as an empty
    ''' element.
    ''' </summary>
    Private paletteField As ColorPalette
    
    ''' <summary>
    ''' Tag is typed Object, so XmlSerializer writes the runtime type with an xsi:type attribute and
    ''' can only round-trip values of types it knows how to map.
    ''' </summary>
    Public Property Tag() As Object
        Get
            Return Me.tagField
        End Get
        Set
            Me.tagField = value
        End Set
    End Property
    
    Public Property Palette() As ColorPalette
        Get
            Return Me.paletteField
        End Get
        Set
            Me.paletteField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Partial Public Class BillPayment
    
    ''' <summary>
    ''' Decimal keeps exact base-10 amounts, unlike the Single PLU values, so payments do not pick
    ''' up binary rounding.
    ''' </summary>
    Private payedField As Decimal
    
    ''' <summary>
    ''' The payment type is free text with no check against a fixed list.
    ''' </summary>
    Private paymentTypeField As String
    
    Public Property Payed() As Decimal
        Get
            Return Me.payedField
        End Get
        Set
            Me.payedField = value
        End Set
    End Property
    
    Public Property PaymentType() As String
        Get
            Return Me.paymentTypeField
        End Get
        Set
            Me.paymentTypeField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class Print_BillCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The finished call fills this array with its return value at index 0; Result reads only that
    ''' element.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to code in the same assembly, which creates these arguments when
    ''' it raises the completed event.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps the exception, the cancel flag and the caller's state object, which
        ' RaiseExceptionIfNecessary checks later.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' If the call failed this throws a TargetInvocationException wrapping the error, and
            ' if it was cancelled an InvalidOperationException, so no cast happens on a failed
            ' result.
            Me.RaiseExceptionIfNecessary
            ' CType turns a Nothing element into Nothing and throws InvalidCastException if the
            ' element is not a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class get_ECR_SetUpSuggestedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base call and field assignment mirror Print_BillCompletedEventArgs: the error state
        ' goes to the base, the raw results stay here.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading Result after an error or a cancel throws instead of returning, so handlers
            ' should check Error and Cancelled first if they must not throw.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class get_ECR_FirmwareCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The result array stays in this object until Result reads its first element as a String.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The firmware reply is returned as the String in the first slot, or Nothing if that
            ' slot is Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class get_PictureCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The results array is stored as given.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Image
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast targets this namespace's Image, so the caller receives its Tag and Palette
            ' data, not a drawable System.Drawing.Image.
            Return CType(Me.results(0),Image)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class get_ECRSetupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The results array is kept so that Result can cast its first element.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ECRSetUp
        Get
            Me.RaiseExceptionIfNecessary
            ' The returned ECRSetUp is the whole nested tree, and any branch of it may be Nothing
            ' if the reply left it out.
            Return CType(Me.results(0),ECRSetUp)
        End Get
    End Property
End Class

''' <summary>
''' XmlSerializer writes enum members by name, so reordering them changes their numeric values but
''' not the XML, while renaming them breaks exchange with the service.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Public Enum COMParity
    
    ''' <summary>
    ''' Even has value 0, Odd 1 and None 2, so a COMParity that was never set means Even, not None.
    ''' </summary>
    Even
    
    Odd
    
    None
End Enum

''' <summary>
''' The numeric values are 0, 1 and 2, not the bit rates: CInt(COMSpeed.Bps_9600) gives 1, so the
''' rate must be read from the member, not from its number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Public Enum COMSpeed
    
    ''' <summary>
    ''' Bps_4800 is value 0 and is therefore what an unset COMSpeed holds.
    ''' </summary>
    Bps_4800
    
    Bps_9600
    
    Bps_19200
End Enum

''' <summary>
''' Members are numbered from 0 in declaration order, 56 in all, so values run from 0 to 55; text
''' from the service that matches no member name makes deserialization throw
''' InvalidOperationException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dalvotec.biz/WebServices/")>  _
Public Enum ECRModel
    
    ''' <summary>
    ''' This first member has value 0, the default of ECRSetUp.ECRModel when nothing is assigned.
    ''' </summary>
    IBM_EntrySeries_01_XonXoff
    
    IBM_EntrySeries_02_XonXoff
    
    KABEL_Piccolino
    
    MWCR_S500A_XonXoff
    
    OLIVETTI_Crf_4080_Logic_Step2
    
    OLIVETTI_Crf_Pj
    
    OLIVETTI_Crf_Ej
    
    Olivetti_Crf_Logic
    
    OLIVETTI_Yard_80
    
    OLIVETTI_Open
    
    OLIVETTI_ORS_8000_David
    
    OLIVETTI_Prt100f
    
    OLIVETTI_Nettuna_100
    
    OLIVETTI_Nettuna_200
    
    OLIVETTI_Nettuna_400
    
    OLIVETTI_Nettuna_500
    
    OLIVETTI_Nettuna_600
    
    ROYAL_Cms_2_Ps
    
    ROYAL_Cms_400_Dialog_Step2
    
    ROYAL_Cms_Dialog
    
    ROYAL_Cms_Ej
    
    ROYAL_Nettuna_100
    
    ROYAL_Nettuna_200
    
    ROYAL_Nettuna_400
    
    ROYAL_Nettuna_500
    
    ROYAL_Nettuna_600
    
    ROYAL_Open
    
    ''' <summary>
    ''' Members whose names end in XonXoff sit among the others with no shared numeric range, so
    ''' grouping them takes a name test or an explicit list.
    ''' </summary>
    SAREMA_Extra_XonXoff
    
    SAREMA_Frontiera_Sx3_XonXoff
    
    SAREMA_Record_XonXoff
    
    ELSI_R503_XonXoff
    
    ELSI_R1000_XonXoff
    
    SICO_6000_XonXoff
    
    SICO_Club_XonXoff
    
    YARD_Actual_T
    
    YARD_Alladia_Fd
    
    YARD_Alladia_Ej
    
    YARD_Nettuna_100
    
    YARD_Nettuna_200
    
    YARD_Nettuna_400
    
    YARD_Nettuna_500
    
    YARD_Nettuna_600
    
    YARD_Twelve
    
    UNDERWOOD_Umf_38_Format_Step2
    
    UNDERWOOD_Umf_Format
    
    UNDERWOOD_Nettuna_100
    
    UNDERWOOD_Nettuna_200
    
    UNDERWOOD_Nettuna_400
    
    UNDERWOOD_Nettuna_500
    
    UNDERWOOD_Nettuna_600
    
    UNDERWOOD_Open
    
    UNDERWOOD_Umf_2p
    
    UNDERWOOD_Umf_Ej
    
    RCH_G1200
    
    RCH_G2000
    
    ''' <summary>
    ''' Last member, value 55; adding a member after it leaves every existing value unchanged.
    ''' </summary>
    RCH_G3000
End Enum
