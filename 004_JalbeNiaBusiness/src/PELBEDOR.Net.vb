' Wraps the PELBEDOR component in a .NET class. Each public member forwards to a single component
' instance created in the constructor, and the component's events are re-raised as this class's
' own events. Setup data moves between this class's ECRSetUp structure and the component's through
' two converters that copy field by field, and drawer choices are turned into plain integers.
' Printing a bill drives the component through a fixed sequence: open, payment, one call per item,
' the legacy print that gives the return value, then close. The instance field is the only state,
' and every member reaches the device through it.
Option Explicit On

Imports System.Drawing
Imports PELBEDOR

''' <summary>
''' .Net Wrapper for PELBEDOR.Main class
''' </summary>
Public Class PELBEDOR_Net

#Region "Events"

    ''' <summary>
    ''' Each event is raised only from the matching handler below, with the component's argument
    ''' passed on unchanged, so callers subscribe here rather than to the component.
    ''' </summary>
    Public Event Errors(ByVal Description As String)
    Public Event Printing(ByVal Description As String)
    Public Event LicenseMessage(ByVal Message As String)
    Public Event Message(ByVal Message As String)
    Public Event GrandTotal(ByVal Money As Decimal)
    Public Event Change(ByVal Money As Decimal)
    Public Event SetUp(ByVal Information As String)
    Public Event Logs(ByVal Activity As String)
    Public Event CurrentBill(ByVal ID As String)

#End Region

#Region "External class"

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to the component, and they attach
    ''' when the constructor assigns this field. If the field were never set, every member here
    ''' would fail on a null reference.
    ''' </summary>
    Dim WithEvents myPELBEDOR As PELBEDOR.Main

#End Region

#Region "Private Methods"

    Private Sub myPELBEDOR_Change(ByVal Money As Decimal) Handles myPELBEDOR.Change
        RaiseEvent Change(Money)

    End Sub

    ''' <summary>
    ''' The component's event is called ECRSetUp, but it is surfaced under the shorter name SetUp,
    ''' so a search for either name finds only one side.
    ''' </summary>
    Private Sub myPELBEDOR_ECRSetUp(ByVal Information As String) Handles myPELBEDOR.ECRSetUp
        RaiseEvent SetUp(Information)

    End Sub

    Private Sub myPELBEDOR_Errors(ByVal Message As String) Handles myPELBEDOR.Errors
        RaiseEvent Errors(Message)

    End Sub

    Private Sub myPELBEDOR_GrandTotal(ByVal Money As Decimal) Handles myPELBEDOR.GrandTotal
        RaiseEvent GrandTotal(Money)

    End Sub

    Private Sub myPELBEDOR_LicenseMessage(ByVal Message As String) Handles myPELBEDOR.LicenseMessage
        RaiseEvent LicenseMessage(Message)

    End Sub

    Private Sub myPELBEDOR_Message(ByVal Message As String) Handles myPELBEDOR.Message
        RaiseEvent Message(Message)

    End Sub

    Private Sub myPELBEDOR_Printing(ByVal Message As String) Handles myPELBEDOR.Printing
        RaiseEvent Printing(Message)

    End Sub

    Private Sub myPELBEDOR_Logs(ByVal Activity As String) Handles myPELBEDOR.Logs
        RaiseEvent Logs(Activity)

    End Sub

    Private Sub myPELBEDOR_CurrentBill(ByVal ID As String) Handles myPELBEDOR.CurrentBill
        RaiseEvent CurrentBill(ID)

    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Like most public members here, the call is wrapped in a Try/Catch that rethrows, so an
    ''' exception from the component reaches the caller with the same type.
    ''' </summary>
    Public Sub ECR_Close()
        Try
            myPELBEDOR.ECR_Close()

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' The parameterless overload resets with logging messages shown, because it delegates with
    ''' True.
    ''' </summary>
    Public Sub ECR_Reset()
        Try
            ECR_Reset(True)

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    Public Sub ECR_Reset(ByVal ShowLoggingMessages As Boolean)
        Try
            myPELBEDOR.ECR_Reset(ShowLoggingMessages)

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    Public ReadOnly Property [ECR_Firmware]() As String
        Get
            Try
                Return myPELBEDOR.ECR_Firmware

            Catch ex As Exception
                Throw ex

            End Try

        End Get
    End Property

    Public ReadOnly Property [ECR_SerialNumber]() As String
        Get
            Try
                Return myPELBEDOR.ECR_SerialNumber

            Catch ex As Exception
                Throw ex

            End Try

        End Get
    End Property

    Public ReadOnly Property [ECR_SetUpSuggested]() As String
        Get
            Try
                Return myPELBEDOR.ECR_SetUpSuggested

            Catch ex As Exception
                Throw ex

            End Try

        End Get
    End Property

    ''' <summary>
    ''' The component's setup is converted into a new .NET structure, so the caller gets a separate
    ''' value rather than the component's own.
    ''' </summary>
    Public Function get_ECRSetup() As ECRSetUp
        Try
            Return convertECRSetUpToNet(myPELBEDOR.ECR_Setup)

        Catch ex As Exception
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Hands the component a copy, so changing ECRInfo afterwards does not change its setup.
    ''' </summary>
    Public Sub set_ECR_Setup(ByVal ECRInfo As ECRSetUp)
        ' The conversion copies the COM settings, ECR type, Kabel and Sarema details and Protocol.
        ' Port_OpenClose is not among the copied fields, and set_ECR_Setup_Port_OpenClose is the
        ' member that takes that value.
        Try
            myPELBEDOR.ECR_Setup = convertECRSetUpToVB6(ECRInfo)

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' The .NET enum value is passed straight through with no mapping, unlike Open_Drawer, which
    ''' converts its argument first.
    ''' </summary>
    Public ReadOnly Property [Picture](ByVal ECR As PELBEDOR_Net.ECRPictureModels) As Image
        Get
            Try
                Return myPELBEDOR.Picture(ECR)

            Catch ex As Exception
                Throw ex

            End Try

        End Get
    End Property

    Public ReadOnly Property [Version]() As String
        Get
            Try
                Return myPELBEDOR.Version

            Catch ex As Exception
                Throw ex

            End Try

        End Get
    End Property

    ''' <summary>
    ''' With no argument, the first drawer is opened.
    ''' </summary>
    Public Sub Open_Drawer()
        Try
            Open_Drawer(Drawers.Drawer1)

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' The drawer is reduced to an integer 1 to 3 before the call, so the component receives a
    ''' number rather than this class's enum.
    ''' </summary>
    Public Sub Open_Drawer(ByVal Drawer As Drawers)
        Try
            myPELBEDOR.Open_Drawer(convertDrawerUpToVB6(Drawer))

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' If Items is Nothing or empty, no component call is made and the function returns Nothing,
    ''' because its result is never assigned.
    ''' </summary>
    Public Function Print_Bill(ByVal Bill_ToPrint As Bill) As String
        Try
            If Not Bill_ToPrint.Items Is Nothing AndAlso Bill_ToPrint.Items.Length > 0 Then
                myPELBEDOR.Print_Bill_Open()
                ' The payment is sent after opening and before any item, so it is always given
                ' before the items in the sequence.
                myPELBEDOR.Print_Bill_Payment(Bill_ToPrint.BillPayment.Payed, Bill_ToPrint.BillPayment.PaymentType)
                For I As Integer = 0 To Bill_ToPrint.Items.Length - 1
                    System.Console.WriteLine(Bill_ToPrint.Items(I).ItemCode)
                    ' The item code and both description lines go through convertNothingToVB6, so
                    ' a missing string arrives as an empty string. The amounts, discount, tax and
                    ' quantity are passed as they are.
                    myPELBEDOR.Print_Bill_Item(convertNothingToVB6(Bill_ToPrint.Items(I).ItemCode), convertNothingToVB6(Bill_ToPrint.Items(I).Description.Description_1), convertNothingToVB6(Bill_ToPrint.Items(I).Description.Description_2), Bill_ToPrint.Items(I).SubTotal, Bill_ToPrint.Items(I).Discount, Bill_ToPrint.Items(I).TAX, Bill_ToPrint.Items(I).Quantity)
                Next
                ' The return value is captured before Close is called, so it reflects the bill
                ' while it is still open.
                Print_Bill = myPELBEDOR.Print_Bill_Legacy()
                myPELBEDOR.Print_Bill_Close()
            End If

        Catch ex As Exception
            Throw ex

        End Try

    End Function

    Public Function register(ByVal Serial As String) As Boolean
        Try
            Return myPELBEDOR.register(Serial)

        Catch ex As Exception
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Where is passed as its raw enum value. The defined values are 0, 1 and 3.
    ''' </summary>
    Public Sub ShowMessage(ByVal Where As WhichDisplay, ByVal MessageToShow As String)
        Try
            myPELBEDOR.ShowMessage(Where, MessageToShow)

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' With no argument, the port flag is set to False.
    ''' </summary>
    Public Sub set_ECR_Setup_Port_OpenClose()
        Try
            set_ECR_Setup_Port_OpenClose(False)

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    Public Sub set_ECR_Setup_Port_OpenClose(ByVal Value As Boolean)
        Try
            ' CObj turns this into a late-bound call that is resolved by name at run time. The
            ' compiler does not check that the member exists, so a missing member shows up only as
            ' a run-time exception.
            CObj(myPELBEDOR).set_ECR_Setup_Port_OpenClose(Value)

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Reads and writes go straight to the component with no Try/Catch, so any exception propagates
    ''' directly.
    ''' </summary>
    Public Property [Simulate]() As Boolean

        Get
            [Simulate] = myPELBEDOR.Simulate

        End Get

        Set(ByVal Value As Boolean)
            myPELBEDOR.Simulate = Value

        End Set
    End Property

    ''' <summary>
    ''' This works the same as Simulate: a direct pass-through of the component's Log flag.
    ''' </summary>
    Public Property [Log]() As Boolean

        Get
            [Log] = myPELBEDOR.Log

        End Get

        Set(ByVal Value As Boolean)
            myPELBEDOR.Log = Value

        End Set
    End Property


#End Region

#Region "Private Functions"

    ''' <summary>
    ''' It maps Nothing to an empty string so the component never receives a null string. Any other
    ''' value, including an empty string, is returned unchanged.
    ''' </summary>
    Private Function convertNothingToVB6(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value
    End Function

    ''' <summary>
    ''' It copies the payment fields and the item array, and turns the component's ID into text with
    ''' ToString.
    ''' </summary>
    Private Function convertBillToNet(ByVal Bill As PELBEDOR.Bill) As Bill
        Dim myBill As New Bill
        myBill.BillPayment.Payed = Bill.BillPayment.Payed
        myBill.BillPayment.PaymentType = Bill.BillPayment.PaymentType
        myBill.ID = Bill.ID.ToString()
        myBill.Items = Bill.Items

        Return myBill
    End Function

    ''' <summary>
    ''' This is the reverse of convertBillToNet, but ID is not assigned, so the component's Bill
    ''' keeps the ID of a new instance.
    ''' </summary>
    Private Function convertBillToVB6(ByVal Bill As Bill) As PELBEDOR.Bill
        Dim myBill As New PELBEDOR.Bill
        myBill.BillPayment.Payed = Bill.BillPayment.Payed
        myBill.BillPayment.PaymentType = Bill.BillPayment.PaymentType
        myBill.Items = Bill.Items

        Return myBill
    End Function

    ''' <summary>
    ''' The copy is done one field at a time because the .NET and component structures are separate
    ''' types. A field added to ECRSetUp or its nested structures has to be added here and in
    ''' convertECRSetUpToVB6, or it will be silently dropped.
    ''' </summary>
    Private Function convertECRSetUpToNet(ByVal Info As PELBEDOR.ECRSetUp) As ECRSetUp
        Dim mySetUp As New PELBEDOR_Net.ECRSetUp
        mySetUp.COM_DataBits = Info.COM_DataBits
        mySetUp.COM_Parity = Info.COM_Parity
        mySetUp.COM_Port = Info.COM_Port
        mySetUp.COM_Speed = Info.COM_Speed
        mySetUp.COM_StopBits = Info.COM_StopBits
        mySetUp.ECR = Info.ECR

        ' The Kabel block covers all 15 PLU values and all 4 tenders declared in KabelPLU and
        ' KabelTenders.
        mySetUp.ECRDetails.Kabel.PLU.PLU1 = Info.ECRDetails.Kabel.PLU.PLU1
        mySetUp.ECRDetails.Kabel.PLU.PLU2 = Info.ECRDetails.Kabel.PLU.PLU2
        mySetUp.ECRDetails.Kabel.PLU.PLU3 = Info.ECRDetails.Kabel.PLU.PLU3
        mySetUp.ECRDetails.Kabel.PLU.PLU4 = Info.ECRDetails.Kabel.PLU.PLU4
        mySetUp.ECRDetails.Kabel.PLU.PLU5 = Info.ECRDetails.Kabel.PLU.PLU5
        mySetUp.ECRDetails.Kabel.PLU.PLU6 = Info.ECRDetails.Kabel.PLU.PLU6
        mySetUp.ECRDetails.Kabel.PLU.PLU7 = Info.ECRDetails.Kabel.PLU.PLU7
        mySetUp.ECRDetails.Kabel.PLU.PLU8 = Info.ECRDetails.Kabel.PLU.PLU8
        mySetUp.ECRDetails.Kabel.PLU.PLU9 = Info.ECRDetails.Kabel.PLU.PLU9
        mySetUp.ECRDetails.Kabel.PLU.PLU10 = Info.ECRDetails.Kabel.PLU.PLU10
        mySetUp.ECRDetails.Kabel.PLU.PLU11 = Info.ECRDetails.Kabel.PLU.PLU11
        mySetUp.ECRDetails.Kabel.PLU.PLU12 = Info.ECRDetails.Kabel.PLU.PLU12
        mySetUp.ECRDetails.Kabel.PLU.PLU13 = Info.ECRDetails.Kabel.PLU.PLU13
        mySetUp.ECRDetails.Kabel.PLU.PLU14 = Info.ECRDetails.Kabel.PLU.PLU14
        mySetUp.ECRDetails.Kabel.PLU.PLU15 = Info.ECRDetails.Kabel.PLU.PLU15
        mySetUp.ECRDetails.Kabel.Tenders.Tender1 = Info.ECRDetails.Kabel.Tenders.Tender1
        mySetUp.ECRDetails.Kabel.Tenders.Tender2 = Info.ECRDetails.Kabel.Tenders.Tender2
        mySetUp.ECRDetails.Kabel.Tenders.Tender3 = Info.ECRDetails.Kabel.Tenders.Tender3
        mySetUp.ECRDetails.Kabel.Tenders.Tender4 = Info.ECRDetails.Kabel.Tenders.Tender4

        ' The Sarema block covers 10 PLU values and 3 tenders, which matches SaremaXonXoffPLU and
        ' SaremaXonXoffTenders.
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU1 = Info.ECRDetails.SaremaXonXoff.PLU.PLU1
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU2 = Info.ECRDetails.SaremaXonXoff.PLU.PLU2
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU3 = Info.ECRDetails.SaremaXonXoff.PLU.PLU3
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU4 = Info.ECRDetails.SaremaXonXoff.PLU.PLU4
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU5 = Info.ECRDetails.SaremaXonXoff.PLU.PLU5
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU6 = Info.ECRDetails.SaremaXonXoff.PLU.PLU6
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU7 = Info.ECRDetails.SaremaXonXoff.PLU.PLU7
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU8 = Info.ECRDetails.SaremaXonXoff.PLU.PLU8
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU9 = Info.ECRDetails.SaremaXonXoff.PLU.PLU9
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU10 = Info.ECRDetails.SaremaXonXoff.PLU.PLU10
        mySetUp.ECRDetails.SaremaXonXoff.Tenders.Tender1 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender1
        mySetUp.ECRDetails.SaremaXonXoff.Tenders.Tender2 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender2
        mySetUp.ECRDetails.SaremaXonXoff.Tenders.Tender3 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender3

        mySetUp.Protocol = Info.Protocol

        Return mySetUp
    End Function

    ''' <summary>
    ''' This mirrors convertECRSetUpToNet field for field, in the same order, so the two can be
    ''' compared line by line when either changes.
    ''' </summary>
    Private Function convertECRSetUpToVB6(ByVal Info As ECRSetUp) As PELBEDOR.ECRSetUp
        Dim mySetUp As New PELBEDOR.ECRSetUp
        mySetUp.COM_DataBits = Info.COM_DataBits
        mySetUp.COM_Parity = Info.COM_Parity
        mySetUp.COM_Port = Info.COM_Port
        mySetUp.COM_Speed = Info.COM_Speed
        mySetUp.COM_StopBits = Info.COM_StopBits
        mySetUp.ECR = Info.ECR

        mySetUp.ECRDetails.Kabel.PLU.PLU1 = Info.ECRDetails.Kabel.PLU.PLU1
        mySetUp.ECRDetails.Kabel.PLU.PLU2 = Info.ECRDetails.Kabel.PLU.PLU2
        mySetUp.ECRDetails.Kabel.PLU.PLU3 = Info.ECRDetails.Kabel.PLU.PLU3
        mySetUp.ECRDetails.Kabel.PLU.PLU4 = Info.ECRDetails.Kabel.PLU.PLU4
        mySetUp.ECRDetails.Kabel.PLU.PLU5 = Info.ECRDetails.Kabel.PLU.PLU5
        mySetUp.ECRDetails.Kabel.PLU.PLU6 = Info.ECRDetails.Kabel.PLU.PLU6
        mySetUp.ECRDetails.Kabel.PLU.PLU7 = Info.ECRDetails.Kabel.PLU.PLU7
        mySetUp.ECRDetails.Kabel.PLU.PLU8 = Info.ECRDetails.Kabel.PLU.PLU8
        mySetUp.ECRDetails.Kabel.PLU.PLU9 = Info.ECRDetails.Kabel.PLU.PLU9
        mySetUp.ECRDetails.Kabel.PLU.PLU10 = Info.ECRDetails.Kabel.PLU.PLU10
        mySetUp.ECRDetails.Kabel.PLU.PLU11 = Info.ECRDetails.Kabel.PLU.PLU11
        mySetUp.ECRDetails.Kabel.PLU.PLU12 = Info.ECRDetails.Kabel.PLU.PLU12
        mySetUp.ECRDetails.Kabel.PLU.PLU13 = Info.ECRDetails.Kabel.PLU.PLU13
        mySetUp.ECRDetails.Kabel.PLU.PLU14 = Info.ECRDetails.Kabel.PLU.PLU14
        mySetUp.ECRDetails.Kabel.PLU.PLU15 = Info.ECRDetails.Kabel.PLU.PLU15
        mySetUp.ECRDetails.Kabel.Tenders.Tender1 = Info.ECRDetails.Kabel.Tenders.Tender1
        mySetUp.ECRDetails.Kabel.Tenders.Tender2 = Info.ECRDetails.Kabel.Tenders.Tender2
        mySetUp.ECRDetails.Kabel.Tenders.Tender3 = Info.ECRDetails.Kabel.Tenders.Tender3
        mySetUp.ECRDetails.Kabel.Tenders.Tender4 = Info.ECRDetails.Kabel.Tenders.Tender4

        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU1 = Info.ECRDetails.SaremaXonXoff.PLU.PLU1
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU2 = Info.ECRDetails.SaremaXonXoff.PLU.PLU2
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU3 = Info.ECRDetails.SaremaXonXoff.PLU.PLU3
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU4 = Info.ECRDetails.SaremaXonXoff.PLU.PLU4
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU5 = Info.ECRDetails.SaremaXonXoff.PLU.PLU5
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU6 = Info.ECRDetails.SaremaXonXoff.PLU.PLU6
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU7 = Info.ECRDetails.SaremaXonXoff.PLU.PLU7
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU8 = Info.ECRDetails.SaremaXonXoff.PLU.PLU8
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU9 = Info.ECRDetails.SaremaXonXoff.PLU.PLU9
        mySetUp.ECRDetails.SaremaXonXoff.PLU.PLU10 = Info.ECRDetails.SaremaXonXoff.PLU.PLU10
        mySetUp.ECRDetails.SaremaXonXoff.Tenders.Tender1 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender1
        mySetUp.ECRDetails.SaremaXonXoff.Tenders.Tender2 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender2
        mySetUp.ECRDetails.SaremaXonXoff.Tenders.Tender3 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender3

        mySetUp.Protocol = Info.Protocol

        Return mySetUp
    End Function

    ''' <summary>
    ''' The mapping returns the drawer number as an integer. For example, Drawers.Drawer2 gives 2.
    ''' </summary>
    Private Function convertDrawerUpToVB6(ByVal Drawer As PELBEDOR_Net.Drawers) As Integer
        Select Case Drawer
            Case Drawers.Drawer1
                Return 1
            Case Drawers.Drawer2
                Return 2
            Case Drawers.Drawer3
                Return 3
            ' A value outside the enum, such as CType(7, Drawers), falls back to 1, so the first
            ' drawer opens instead of an error being raised.
            Case Else
                Return 1
        End Select

    End Function

#End Region


    ''' <summary>
    ''' The values are grouped in tens by manufacturer, following the comments: 10s, 20s, 30s and
    ''' 40s, with 0 as Generic.
    ''' </summary>
    Public Enum ECRPictureModels

        Generic = 0
        'Olivetti
        Olivetti_CRF_Logic = 10
        Olivetti_ORS8000 = 11
        'Sarema
        Sarema_Extra = 20
        Sarema_Frontiera = 21
        'Ibm
        IBM_Entry01 = 30
        'Kabel
        Kabel_Generico = 40

    End Enum

    ''' <summary>
    ''' The numbers 1 to 3 match the integers that convertDrawerUpToVB6 returns.
    ''' </summary>
    Public Enum Drawers

        Drawer1 = 1
        Drawer2 = 2
        Drawer3 = 3

    End Enum

    ''' <summary>
    ''' There is no member with value 2, so Both is 3 and not the next number in sequence.
    ''' </summary>
    Public Enum WhichDisplay
        [Operator] = 0
        Customer = 1
        Both = 3
    End Enum

#Region "ECRSetUp"

#Region "ECRSetUp Types"

    ''' <summary>
    ''' The ECRSetUp.ECR field holds this value. ECR_Details has detail structures only for the
    ''' Sarema XonXoff and Kabel entries.
    ''' </summary>
    Public Enum ECRType
        Olivetti_PDK = 1
        Sarema_XonXoff = 20
        Kabel = 30
        RCH_G = 40
    End Enum
    ''' <summary>
    ''' Each member's value is the same as its port number, for example COM3 = 3.
    ''' </summary>
    Public Enum COMPort
        COM1 = 1
        COM2 = 2
        COM3 = 3
        COM4 = 4
        COM5 = 5
        COM6 = 6
        COM7 = 7
        COM8 = 8
        COM9 = 9
    End Enum

    ''' <summary>
    ''' Each value is the line speed itself in bits per second, for example Bps_9600 = 9600.
    ''' </summary>
    Public Enum ComSpeed
        Bps_4800 = 4800
        Bps_9600 = 9600
        Bps_19200 = 19200
    End Enum

    Public Enum ComParity
        Even = 1
        Odd = 2
        None = 3
    End Enum

    Public Enum ComDataBits
        Bits_4 = 4
        Bits_5 = 5
        Bits_6 = 6
        Bits_7 = 7
        Bits_8 = 8
    End Enum

    Public Enum ComStopBits
        StopBits_0 = 0
        StopBits_1 = 1
        StopBits_2 = 2
    End Enum

#End Region

#Region "ECRSetUp Structure"

    ''' <summary>
    ''' This is a value type, so assigning or passing it copies it, including the nested ECR_Details
    ''' structures.
    ''' </summary>
    Public Structure ECRSetUp
        Public ECR As ECRType
        Public Protocol As String
        ''' <summary>
        ''' It carries the details for both models at once, whichever ECR is selected, and both
        ''' converters copy both sets.
        ''' </summary>
        Public ECRDetails As ECR_Details
        'Com
        Public COM_Port As COMPort
        Public COM_Speed As ComSpeed
        Public COM_Parity As ComParity
        Public COM_DataBits As ComDataBits
        Public COM_StopBits As ComStopBits
        'Internal
        Public Port_OpenClose As Boolean
    End Structure

#End Region

#Region "ECR Details"
#Region "ECR Details Types"

    ''' <summary>
    ''' The two model detail sets sit side by side here rather than one being chosen by ECR.
    ''' </summary>
    Public Structure ECR_Details
        Public SaremaXonXoff As SaremaXonXoffDetails
        Public Kabel As KabelDetails
    End Structure

#Region "Sarema XonXoff"
    Public Structure SaremaXonXoffDetails
        Public PLU As SaremaXonXoffPLU
        Public Tenders As SaremaXonXoffTenders
    End Structure

    Public Structure SaremaXonXoffTenders
        Public Tender1 As String
        Public Tender2 As String
        Public Tender3 As String
    End Structure

    Public Structure SaremaXonXoffPLU
        Public PLU1 As Single
        Public PLU2 As Single
        Public PLU3 As Single
        Public PLU4 As Single
        Public PLU5 As Single
        Public PLU6 As Single
        Public PLU7 As Single
        Public PLU8 As Single
        Public PLU9 As Single
        Public PLU10 As Single
    End Structure
#End Region

#Region "Kabel"
    ''' <summary>
    ''' Kabel has 15 PLU values and 4 tenders, compared with 10 and 3 for Sarema XonXoff.
    ''' </summary>
    Public Structure KabelDetails
        Public PLU As KabelPLU
        Public Tenders As KabelTenders
    End Structure

    Public Structure KabelTenders
        Public Tender1 As String
        Public Tender2 As String
        Public Tender3 As String
        Public Tender4 As String
    End Structure

    Public Structure KabelPLU
        Public PLU1 As Single
        Public PLU2 As Single
        Public PLU3 As Single
        Public PLU4 As Single
        Public PLU5 As Single
        Public PLU6 As Single
        Public PLU7 As Single
        Public PLU8 As Single
        Public PLU9 As Single
        Public PLU10 As Single
        Public PLU11 As Single
        Public PLU12 As Single
        Public PLU13 As Single
        Public PLU14 As Single
        Public PLU15 As Single
    End Structure
#End Region

#End Region

#End Region

#End Region

#Region "Bill"

#Region "Bill Types"

    ''' <summary>
    ''' Print_Bill reads Items and BillPayment but never ID.
    ''' </summary>
    Public Structure Bill
        Public ID As String
        ''' <summary>
        ''' An array is required. Leaving it as Nothing or giving it zero length makes Print_Bill
        ''' print nothing.
        ''' </summary>
        Public Items() As Item
        Public BillPayment As BillPayment

    End Structure

    Public Structure BillPayment
        Public Payed As Decimal
        Public PaymentType As String

    End Structure

    ''' <summary>
    ''' Print_Bill passes each field to the component's item call. String fields that are Nothing
    ''' are replaced by empty strings there.
    ''' </summary>
    Public Structure Item
        Public ItemCode As String
        Public Description As Descriptions
        Public SubTotal As Decimal
        Public Discount As Single
        Public TAX As Single
        Public Quantity As Long

    End Structure

    Public Structure Descriptions
        Public Description_1 As String
        Public Description_2 As String

    End Structure

#End Region

#End Region

#Region "Class Constructor"

    ''' <summary>
    ''' The constructor creates the component through its MainClass type and stores it as Main.
    ''' Assigning the WithEvents field here is what connects the event handlers above.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Create a new instance of the internal class
        myPELBEDOR = New PELBEDOR.MainClass()

    End Sub

#End Region

End Class
