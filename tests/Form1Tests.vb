Imports System.Globalization
Imports System.Windows.Forms

''' <summary>
''' Form1 shown under Xvfb and driven through its own controls, only where no message box opens.
''' </summary>
Public Class Form1Tests
    Private Shared Function ClickAndReadLog(ByVal ButtonName As String, Optional ByVal Model As String = "Olivetti_Logic", Optional ByVal Items As String = Nothing) As String
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Using form As New WindowsApplication1.Form1
            form.Show()
            form.Controls.Find("Combo_ECR", True)(0).Text = Model
            If Items IsNot Nothing Then form.Controls.Find("Text_ToPrint", True)(0).Text = Items
            CType(form.Controls.Find(ButtonName, True)(0), Button).PerformClick()
            Return form.Controls.Find("Text_log", True)(0).Text
        End Using
    End Function

    <Fact>
    Public Sub PrintBillLogsTotalAndChange()
        Dim log As String = ClickAndReadLog("Command_Bill")
        Assert.Contains("Customer should pay: 29.58" & vbCrLf & "Return to the customer: 70.42", log)
        ' Each row of the item text reaches the register with its own item code, with no line feed before it.
        Assert.Contains("= 10.00" & vbCrLf & "Item2 Description2", log)
        ' A row typed with Enter under Mono ends with a line feed alone.
        log = ClickAndReadLog("Command_Bill", Items:="Item1,10,20,1,0,D1,E1" & vbLf & "Item2,8,20,2,10,D2,E2")
        Assert.Contains(vbCrLf & "Item2 D2 E2 2 x 8.00", log)
    End Sub

    <Fact>
    Public Sub TypedModelFallsBackToOlivettiLogic()
        Dim log As String = ClickAndReadLog("Button_openDrawer", "Olivetti")
        Assert.Equal("Olivetti_Logic on COM2: 9600 bps, 8 data bits, parity None, 1 stop bits" & vbCrLf & "Drawer 1 opened" & vbCrLf, log)
    End Sub

    <Fact>
    Public Sub ResetLogsTheDriversMessages()
        Dim log As String = ClickAndReadLog("Button_reset", "Kabel")
        Assert.Contains("Reset of Kabel on COM2" & vbCrLf & "No bill was open" & vbCrLf & "The register is ready", log)
    End Sub
End Class
