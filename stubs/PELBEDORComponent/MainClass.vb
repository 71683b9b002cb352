' STAND-IN: this is not the PELBEDOR COM component and there is no cash register behind it.
' The component (a COM DLL that drives a register on a serial port) cannot be had here, so this
' plain class implements its class interface Main and behaves like the component driving a
' register: what it reports is computed from what it is given.

Imports System.Drawing

Public Class MainClass
    Implements Main

    Public Event Change As Main_ChangeEventHandler Implements Main.Change
    Public Event ECRSetUp As Main_ECRSetUpEventHandler Implements Main.ECRSetUp
    Public Event Errors As Main_ErrorsEventHandler Implements Main.Errors
    Public Event LicenseMessage As Main_LicenseMessageEventHandler Implements Main.LicenseMessage
    Public Event Message As Main_MessageEventHandler Implements Main.Message
    Public Event Printing As Main_PrintingEventHandler Implements Main.Printing
    Public Event Logs As Main_LogsEventHandler Implements Main.Logs
    Public Event CurrentBill As Main_CurrentBillEventHandler Implements Main.CurrentBill
    Public Event GrandTotal As Main_GrandTotalEventHandler Implements Main.GrandTotal

    Private mySetUp As ECRSetUp
    Private mySimulate As Boolean
    Private myLog As Boolean

    ' The bill being printed; BillID is 0 while no bill is open.
    Private Shared LastBillID As Integer
    Private BillID As Integer
    Private BillLines As New List(Of String)
    Private BillTotal As Decimal
    Private BillPayed As Decimal
    Private BillPaymentType As String

    Private Sub Logged(ByVal Activity As String)
        If myLog Then RaiseEvent Logs(Activity)
    End Sub

    Public ReadOnly Property Version() As String Implements Main.Version
        Get
            Return GetType(MainClass).Assembly.GetName().Version.ToString()
        End Get
    End Property

    Public Property ECR_Setup() As ECRSetUp Implements Main.ECR_Setup
        Get
            Return mySetUp
        End Get
        Set(ByVal Value As ECRSetUp)
            mySetUp = Value
            Logged("SetUp")
            RaiseEvent ECRSetUp(String.Format("{0} on COM{1}, {2} baud, parity {3}, {4} data bits, {5} stop bits", _
                Value.ECR, Value.COM_Port, CInt(Value.COM_Speed), Value.COM_Parity, CInt(Value.COM_DataBits), CInt(Value.COM_StopBits)))
        End Set
    End Property

    ''' <summary>
    ''' Not on the Main interface: callers reach it late bound.
    ''' </summary>
    Public Sub set_ECR_Setup_Port_OpenClose(ByVal Value As Boolean)
        mySetUp.Port_OpenClose = Value
        Logged("Port_OpenClose " & Value)
    End Sub

    Public ReadOnly Property ECR_SetUpSuggested() As String Implements Main.ECR_SetUpSuggested
        Get
            Logged("SetUpSuggested")
            Select Case mySetUp.ECR
                Case ECRType.Kabel
                    Return mySetUp.ECR.ToString() & ": 4800 baud, parity Even, 7 data bits, 1 stop bit"
                Case ECRType.RCH_G
                    Return mySetUp.ECR.ToString() & ": 19200 baud, parity None, 8 data bits, 1 stop bit"
                Case Else
                    Return mySetUp.ECR.ToString() & ": 9600 baud, parity None, 8 data bits, 1 stop bit"
            End Select
        End Get
    End Property

    Public ReadOnly Property ECR_Firmware() As String Implements Main.ECR_Firmware
        Get
            Logged("Firmware")
            Return String.Format("{0} firmware {1}.{2:00}", mySetUp.ECR, CInt(mySetUp.ECR) \ 10 + 1, CInt(mySetUp.ECR) Mod 10)
        End Get
    End Property

    Public ReadOnly Property ECR_SerialNumber() As String Implements Main.ECR_SerialNumber
        Get
            Logged("SerialNumber")
            Return String.Format("SIM{0:00}{1:000000}", CInt(mySetUp.ECR), CInt(mySetUp.ECR) * 7919 Mod 1000000)
        End Get
    End Property

    Public Property Simulate() As Boolean Implements Main.Simulate
        Get
            Return mySimulate
        End Get
        Set(ByVal Value As Boolean)
            mySimulate = Value
        End Set
    End Property

    Public Property Log() As Boolean Implements Main.Log
        Get
            Return myLog
        End Get
        Set(ByVal Value As Boolean)
            myLog = Value
        End Set
    End Property

    Public Sub ECR_Close() Implements Main.ECR_Close
        Logged("Close")
        RaiseEvent Message("Port COM" & mySetUp.COM_Port & " closed")
    End Sub

    Public Sub ECR_Reset(ByVal ShowLoggingMessages As Boolean) Implements Main.ECR_Reset
        Logged("Reset")
        BillID = 0
        If ShowLoggingMessages Then RaiseEvent Message("ECR reset")
    End Sub

    ''' <summary>
    ''' The art is missing: every model gets the same blank placeholder.
    ''' </summary>
    Public Function Picture(ByVal ECR As ECRPictureModels) As Object Implements Main.Picture
        Logged("Picture " & ECR.ToString())
        Dim Placeholder As New Bitmap(120, 90)
        Graphics.FromImage(Placeholder).Clear(Color.White)
        Return Placeholder
    End Function

    Public Sub Open_Drawer(ByVal Drawer As Integer) Implements Main.Open_Drawer
        Logged("Open_Drawer " & Drawer)
        RaiseEvent Message("Drawer " & Drawer & " opened")
    End Sub

    Public Sub ShowMessage(ByVal Where As Integer, ByVal MessageToShow As String) Implements Main.ShowMessage
        Logged("ShowMessage")
        Dim Display As String = CStr(Where)
        Select Case Where
            Case 0 : Display = "Operator"
            Case 1 : Display = "Customer"
            Case 3 : Display = "Both"
        End Select
        RaiseEvent Message("Display " & Display & ": " & MessageToShow)
    End Sub

    Public Function register(ByVal Serial As String) As Boolean Implements Main.register
        ' The licence check: the stand-in has no licence server behind it and refuses every serial.
        Logged("register")
        RaiseEvent LicenseMessage("Serial " & Serial & " refused: no licence")
        Return False
    End Function

#Region "Bill"

    Private Function BillOpen(ByVal Action As String) As Boolean
        Logged(Action)
        If BillID = 0 Then RaiseEvent Errors(Action & ": no bill open")
        Return BillID <> 0
    End Function

    Public Sub Print_Bill_Open() Implements Main.Print_Bill_Open
        Logged("Print_Bill_Open")
        LastBillID += 1
        BillID = LastBillID
        BillLines.Clear()
        BillTotal = 0
        BillPayed = 0
        BillPaymentType = ""
        RaiseEvent CurrentBill(CStr(BillID))
    End Sub

    Public Sub Print_Bill_Payment(ByVal Payed As Decimal, ByVal PaymentType As String) Implements Main.Print_Bill_Payment
        If Not BillOpen("Print_Bill_Payment") Then Return
        BillPayed = Payed
        BillPaymentType = PaymentType
    End Sub

    ''' <summary>
    ''' A line's amount is SubTotal times Quantity less Discount per cent, rounded to the cent; TAX
    ''' is the VAT rate shown on the line.
    ''' </summary>
    Public Sub Print_Bill_Item(ByVal ItemCode As String, ByVal Description_1 As String, ByVal Description_2 As String, ByVal SubTotal As Decimal, ByVal Discount As Single, ByVal TAX As Single, ByVal Quantity As Integer) Implements Main.Print_Bill_Item
        If Not BillOpen("Print_Bill_Item") Then Return
        Dim Amount As Decimal = Math.Round(SubTotal * Quantity * (100D - CDec(Discount)) / 100D, 2, MidpointRounding.AwayFromZero)
        Dim Line As String = String.Format("{0} {1} {2} {3} x {4:0.00} -{5}% VAT {6}% {7:0.00}", _
            ItemCode, Description_1, Description_2, Quantity, SubTotal, Discount, TAX, Amount)
        BillLines.Add(Line)
        BillTotal += Amount
        RaiseEvent Printing(Line)
    End Sub

    Public Function Print_Bill_Legacy() As String Implements Main.Print_Bill_Legacy
        If Not BillOpen("Print_Bill_Legacy") Then Return Nothing
        Return String.Join(vbCrLf, BillLines) & vbCrLf & _
            String.Format("TOTAL {0:0.00}", BillTotal) & vbCrLf & _
            String.Format("{0} {1:0.00}", BillPaymentType, BillPayed) & vbCrLf & _
            String.Format("CHANGE {0:0.00}", BillPayed - BillTotal)
    End Function

    Public Sub Print_Bill_Close() Implements Main.Print_Bill_Close
        If Not BillOpen("Print_Bill_Close") Then Return
        BillID = 0
        RaiseEvent GrandTotal(BillTotal)
        RaiseEvent Change(BillPayed - BillTotal)
    End Sub

#End Region

End Class
