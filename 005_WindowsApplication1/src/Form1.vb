' A Windows Forms test panel drives a cash-register library object: most buttons first call
' PrepareECR, which builds a fresh setup and passes it to the object, then run one operation. The
' setup uses the register type parsed from the combo box text and fixed serial settings of COM4,
' 9600 bps, 8 data bits, no parity and 1 stop bit. Form1_Load fills the combo with
' "Name;enum=Number" entries, and the ECR property reads the number back from the same text.
' Library events for totals, change and messages are appended to the log box, while errors open
' message boxes.
Imports JalbeNia.Business

Public Class Form1

    ''' <summary>
    ''' WithEvents lets the Handles clauses below receive the library's Change, Errors, GrandTotal
    ''' and message events.
    ''' </summary>
    Private WithEvents PELBEDOR_1 As New JalbeNia.Business.PELBEDOR_Net

    Private Sub Log(ByVal Message As String)

        ' Each message is followed by CRLF so it sits on its own line; only Command_Bill clears
        ' the log.
        Text_log.Text += Message + vbCrLf

    End Sub

    Private Sub Button_openDrawer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_openDrawer.Click

        ' The setup is pushed before each operation so the register type currently in the combo is
        ' the one used.
        PrepareECR()
        PELBEDOR_1.Open_Drawer()

    End Sub

    ''' <summary>
    ''' Reads the text written by Form1_Load, for example "Sarema_XonXoff;enum=N": Split at ";enum="
    ''' puts the number in S(1), and Val turns it into the enum value.
    ''' </summary>
    Private ReadOnly Property ECR() As PELBEDOR_Net.ECRType
        Get
            Dim S() As String
            S = Split(Combo_ECR.Text, ";enum=")
            Return Val(S(1))
        End Get
    End Property

    Private Sub PrepareECR()

        ' A new setup is built on every call, so changing the combo between clicks takes effect on
        ' the next operation.
        Dim setp As New PELBEDOR_Net.ECRSetUp

        setp.ECR = ECR

        setp.COM_Port = PELBEDOR_Net.COMPort.COM4
        setp.COM_Speed = PELBEDOR_Net.ComSpeed.Bps_9600
        setp.COM_Parity = PELBEDOR_Net.ComParity.None
        setp.COM_DataBits = PELBEDOR_Net.ComDataBits.Bits_8
        setp.COM_StopBits = PELBEDOR_Net.ComStopBits.StopBits_1

        ' All ten PLU fields under the Sarema XonXoff details are set to 20, whatever register
        ' type is chosen.
        setp.ECRDetails.SaremaXonXoff.PLU.PLU1 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU2 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU3 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU4 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU5 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU6 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU7 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU8 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU9 = 20
        setp.ECRDetails.SaremaXonXoff.PLU.PLU10 = 20

        PELBEDOR_1.set_ECR_Setup(setp)

    End Sub

    Private Sub Button_Matricola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Matricola.Click

        PrepareECR()

        MsgBox(PELBEDOR_1.ECR_SerialNumber)

    End Sub

    Private Sub Button_Firmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Firmware.Click

        PrepareECR()

        MsgBox(PELBEDOR_1.ECR_Firmware)

    End Sub

    Private Sub Button_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_reset.Click

        PrepareECR()

        PELBEDOR_1.ECR_Reset()

    End Sub

    Private Sub Button_Get_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Get_Setup.Click

        PrepareECR()

        Dim setup = PELBEDOR_1.get_ECRSetup

    End Sub

    Private Sub Button_version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_version.Click

        ' This is the only operation that runs without PrepareECR.
        MsgBox(PELBEDOR_1.Version)

    End Sub

    Private Sub Command_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Setup.Click

        PrepareECR()

        MsgBox(PELBEDOR_1.ECR_SetUpSuggested, MsgBoxStyle.Information)

    End Sub

    Private Sub Command_Bill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Bill.Click


        ' The log is cleared first so it shows only the events from this bill.
        Text_log.Clear()

        Dim B() As String
        Dim Items() As String
        Dim Bill As New PELBEDOR_Net.Bill

        ' Each text line is one item, split at commas into code, subtotal, tax, quantity, discount
        ' and up to two descriptions; "A1,10.50,22,2,0,Soap" gives SubTotal 10.5, TAX 22, Quantity
        ' 2, Discount 0 and Description_1 "Soap".
        B = Text_ToPrint.Lines
        ' An upper bound of B.Length - 1 gives exactly one slot per line.
        ReDim Bill.Items(B.Length - 1)

        For I = 0 To B.Length - 1

            Dim Item As New PELBEDOR_Net.Item
            Items = Split(B(I), ",")
            Item.ItemCode = Items(0)
            Item.SubTotal = Val(Items(1))
            Item.TAX = Val(Items(2))
            Item.Quantity = Val(Items(3))
            Item.Discount = Val(Items(4))

            ' A line with only five fields leaves both descriptions unset.
            If Items.Length > 5 Then _
                Item.Description.Description_1 = Items(5)

            If Items.Length > 6 Then _
            Item.Description.Description_2 = Items(6)

            Bill.Items(I) = Item

        Next

        ' The setup is sent after parsing and before Print_Bill.
        PrepareECR()

        Bill.BillPayment.Payed = Text_TotalPayed.Text
        Bill.BillPayment.PaymentType = Text_PaymentType.Text

        ' Nothing comes back only when nothing was sent, and then this box shows. Detailed errors
        ' arrive through the Errors event.
        If PELBEDOR_1.Print_Bill(Bill) Is Nothing Then _
            MsgBox("Problem printing", MsgBoxStyle.Exclamation)


    End Sub

    Private Sub PELBEDOR_1_Change(ByVal Money As Decimal) Handles PELBEDOR_1.Change

        Log("Return to the customer: " & Money)

    End Sub

    ''' <summary>
    ''' Errors open a modal box, unlike the other events, which only go to the log.
    ''' </summary>
    Private Sub PELBEDOR_1_Errors(ByVal Message As String) Handles PELBEDOR_1.Errors

        MsgBox(Message, MsgBoxStyle.Exclamation)

    End Sub

    Private Sub PELBEDOR_1_GrandTotal(ByVal Money As Decimal) Handles PELBEDOR_1.GrandTotal

        Log("Customer should pay: " & Money)

    End Sub

    Private Sub PELBEDOR_1_LicenseMessage(ByVal Message As String) Handles PELBEDOR_1.LicenseMessage

        Log(Message)

    End Sub

    Private Sub PELBEDOR_1_Message(ByVal Message As String) Handles PELBEDOR_1.Message

        Log(Message)

    End Sub

    Private Sub PELBEDOR_1_Printing(ByVal Message As String) Handles PELBEDOR_1.Printing

        Log(Message)

    End Sub

    Private Sub PELBEDOR_1_SetUp(ByVal Information As String) Handles PELBEDOR_1.SetUp

        Log(Information)

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = PELBEDOR_1.Version

        ' Every ECRType value is listed in the format that the ECR property parses, and
        ' Sarema_XonXoff is preselected by setting the combo text.
        For Each ecrEntry As PELBEDOR_Net.ECRType In [Enum].GetValues(GetType(PELBEDOR_Net.ECRType))
            Combo_ECR.Items.Add(ecrEntry.ToString() & ";enum=" & CInt(ecrEntry))
            If ecrEntry = PELBEDOR_Net.ECRType.Sarema_XonXoff Then
                Combo_ECR.Text = ecrEntry.ToString() & ";enum=" & CInt(ecrEntry)
            End If
        Next

    End Sub

    Private Sub Combo_ECR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_ECR.Click

        PictureBox_ECR.Image = PELBEDOR_1.Picture(ECR)

    End Sub

    ''' <summary>
    ''' Click and SelectedValueChanged both refresh the picture, so the image follows the selected
    ''' register type.
    ''' </summary>
    Private Sub Combo_ECR_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_ECR.SelectedValueChanged

        PictureBox_ECR.Image = PELBEDOR_1.Picture(ECR)

    End Sub
End Class
