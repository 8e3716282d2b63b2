Imports System.Globalization
Imports System.Windows.Forms

''' <summary>
''' Form1 shown under Xvfb and driven through its own controls, only where no message box opens.
''' </summary>
Public Class Form1Tests
    Private Shared Function ClickAndReadLog(ByVal ButtonName As String, Optional ByVal Model As String = "Olivetti_Logic") As String
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Using form As New WindowsApplication1.Form1
            form.Show()
            form.Controls.Find("Combo_ECR", True)(0).Text = Model
            CType(form.Controls.Find(ButtonName, True)(0), Button).PerformClick()
            Return form.Controls.Find("Text_log", True)(0).Text
        End Using
    End Function

    <Fact>
    Public Sub PrintBillLogsTotalAndChange()
        Dim log As String = ClickAndReadLog("Command_Bill")
        Assert.Contains("Customer should pay: 29.58" & vbCrLf & "Return to the customer: 70.42", log)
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
