Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Form1 as the program creates it, shown on the display (Xvfb where there is none), its controls
''' found by name.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Form As New WindowsApplication1.Form1

    Public Sub New()
        ' Show runs the form's Load, and DoEvents handles pending messages before a test reads the
        ' controls.
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(ByVal Name As String) As T
        ' Searches all nested containers; Single fails the test if the name is missing or found
        ' twice.
        Return CType(Form.Controls.Find(Name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_PutsTheVersionInTheTitle_AndListsTheModels()
        Assert.Equal(New JalbeNia.Business.PELBEDOR_Net().Version, Form.Text)
        Dim Combo As ComboBox = Find(Of ComboBox)("Combo_ECR")
        ' Each entry pairs a model name with its enum value, in alphabetic order, and the Sarema
        ' entry is expected selected at start.
        Assert.Equal({"Kabel;enum=30", "Olivetti_PDK;enum=1", "RCH_G;enum=40", "Sarema_XonXoff;enum=20"}, Combo.Items.Cast(Of String)())
        Assert.Equal("Sarema_XonXoff;enum=20", Combo.Text)
    End Sub

    <Fact>
    Public Sub PrintBill_LogsTheTotalsOfTheSampleBill()
        Find(Of Button)("Command_Bill").PerformClick()
        Dim Log As String = Find(Of TextBox)("Text_log").Text
        ' 10 + 8 x 2 less 10% + 10.35 less 50%, paid 700.
        Assert.Contains("Customer should pay: " & 29.58D & vbCrLf, Log)
        ' 700 − 29.58 = 670.42 is the change the log should report.
        Assert.Contains("Return to the customer: " & 670.42D & vbCrLf, Log)
        Assert.Contains("Sarema_XonXoff on COM4, 9600 baud", Log)
        Assert.Contains("Item3   1 x", Log)
    End Sub

    <Fact>
    Public Sub PrintBill_TypedUnderMono_TakesEachLineAsAnItem()
        ' Enter in a multiline box under Mono ends a line with a line feed alone.
        Find(Of TextBox)("Text_ToPrint").Text = "A,5,10,3,0" & vbLf & "B,2.5,4,4,20,Milk,Fresh"
        Find(Of TextBox)("Text_TotalPayed").Text = "30"
        Find(Of Button)("Command_Bill").PerformClick()
        Dim Log As String = Find(Of TextBox)("Text_log").Text
        Assert.Contains("Customer should pay: 23", Log)
        Assert.Contains("Return to the customer: 7", Log)
        Assert.Contains("B Milk Fresh 4 x", Log)
    End Sub

    <Fact>
    Public Sub ChoosingAModel_ShowsItsPicture()
        Dim Picture As PictureBox = Find(Of PictureBox)("PictureBox_ECR")
        ' Clearing the image first makes the assertion prove that the selection itself loaded a
        ' picture.
        Picture.Image = Nothing
        Find(Of ComboBox)("Combo_ECR").SelectedIndex = 0
        Assert.NotNull(Picture.Image)
    End Sub

End Class
