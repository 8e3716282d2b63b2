''' <summary>
''' A Windows form that drives a PELBEDOR_Net component through buttons and reports what it raises.
''' The component's events (change due, grand total, setup, license, message and printing text) are
''' appended to the log box, while error events open a warning box. Before most device calls,
''' PrepareECR builds a fresh setup object from the model picked in the combo box plus fixed serial
''' settings, and passes it to the component so the current selection applies to the next action.
''' The bill button turns comma-separated lines from a text box into bill items, adds the payment
''' fields and prints them.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The single component instance shared by every handler; WithEvents lets the Handles clauses
    ''' below receive its events.
    ''' </summary>
    Private WithEvents PELBEDOR_1 As New JalbeNia.Business.PELBEDOR_Net

    Private Sub PELBEDOR_1_Change(ByVal Money As Decimal) Handles PELBEDOR_1.Change
        Log("Return to the customer: " & Money)
    End Sub

    Private Sub PELBEDOR_1_SetUp(ByVal Information As String) Handles PELBEDOR_1.SetUp
        Log(Information)
    End Sub

    Private Sub PELBEDOR_1_Errors(ByVal Description As String) Handles PELBEDOR_1.Errors
        ' Errors from the component interrupt the user with a modal box instead of going to the
        ' log.
        MsgBox(Description, MsgBoxStyle.Exclamation)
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

    Private Sub PELBEDOR_1_Printing(ByVal Description As String) Handles PELBEDOR_1.Printing
        Log(Description)
    End Sub

    Private Sub Log(ByVal Message As String)
        ' Ignores any error from the append, so logging never raises out of an event handler.
        On Error Resume Next
        Text_log.Text = Text_log.Text & Message & vbCrLf
    End Sub

    Private Sub Button_openDrawer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_openDrawer.Click
        ' Reapplies the setup from the current combo selection so the drawer command uses it.
        PrepareECR()
        PELBEDOR_1.Open_Drawer(PELBEDOR.Drawers.Drawer1)
    End Sub

    Private Function get_ECR() As PELBEDOR.ECRType
        Dim temp_ECRModel As String
        temp_ECRModel = Combo_ECR.Text
        ' The combo text must match one of four names exactly; anything else, such as an empty
        ' combo, returns the same value as the second branch.
        If (temp_ECRModel = "Sarema_XonXoff") Then
            Return PELBEDOR.ECRType.Sarema_XonXoff
        ElseIf (temp_ECRModel = "Olivetti_Logic") Then
            Return PELBEDOR.ECRType.Olivetti_Logic
        ElseIf (temp_ECRModel = "Kabel") Then
            Return PELBEDOR.ECRType.Kabel
        ElseIf (temp_ECRModel = "RCH_G") Then
            Return PELBEDOR.ECRType.RCH_G
        Else
            Return PELBEDOR.ECRType.Olivetti_Logic
        End If
    End Function

    Private Sub PrepareECR()

        PrepareECR_Direct()
    End Sub

    Private Sub PrepareECR_Direct()
        Dim objECRSetup As JalbeNia.Business.PELBEDOR_Net.ECRSetUp

        objECRSetup = New JalbeNia.Business.PELBEDOR_Net.ECRSetUp

        objECRSetup.ECR = Me.get_ECR
        ' Serial settings do not depend on the model: COM2 at 9600 baud, no parity, 8 data bits
        ' and 1 stop bit.
        objECRSetup.COM_Port = PELBEDOR.COMPort.COM2
        objECRSetup.COM_Speed = PELBEDOR.ComSpeed.BPS_9600
        objECRSetup.COM_Parity = PELBEDOR.ComParity.COM_PARITY_None
        objECRSetup.COM_DataBits = PELBEDOR.ComDataBits.COM_DATABIT_8
        objECRSetup.COM_StopBits = PELBEDOR.ComStopBits.COM_STOPBITS_1
        objECRSetup.Port_OpenClose = Win32COM.OpenCOMPort.Yes
        ' Only two models get PLU values: ten fields set to 20 here and fifteen in the next block;
        ' any other model sends none.
        If (objECRSetup.ECR = PELBEDOR.ECRType.Sarema_XonXoff) Then
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU1 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU2 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU3 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU4 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU5 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU6 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU7 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU8 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU9 = 20
            objECRSetup.ECRDetails.SaremaXonXoff.PLU.PLU10 = 20
        End If

        If objECRSetup.ECR = PELBEDOR.ECRType.Kabel Then
            objECRSetup.ECRDetails.Kabel.PLU.PLU1 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU2 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU3 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU4 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU5 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU6 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU7 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU8 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU9 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU10 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU11 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU12 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU13 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU14 = 20
            objECRSetup.ECRDetails.Kabel.PLU.PLU15 = 20
        End If

        ' Passes the finished setup to the component; a new object is built on each call, so no
        ' settings carry over from earlier clicks.
        PELBEDOR_1.set_ECR_Setup(objECRSetup)
    End Sub

    Private Sub Button_Matricola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Matricola.Click
        PrepareECR()
        MsgBox(PELBEDOR_1.get_ECR_SerialNumber())


    End Sub

    Private Sub Button_Firmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Firmware.Click
        PrepareECR()
        MsgBox(PELBEDOR_1.get_ECR_Firmware())

    End Sub

    Private Sub Button_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_reset.Click
        PrepareECR()
        PELBEDOR_1.ECR_Reset(True)
    End Sub

    Private Sub Button_Get_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Get_Setup.Click
        ' Unlike the other device buttons, this one does not call PrepareECR first.
        PELBEDOR_1.get_ECRSetup()
    End Sub

    Private Sub Button_version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_version.Click

        MsgBox(PELBEDOR_1.get_Version())
    End Sub

    Private Sub Command_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Setup.Click
        PrepareECR()
        MsgBox(PELBEDOR_1.get_ECR_SetUpSuggested(), MsgBoxStyle.Information)
    End Sub

    Private Sub Command_Bill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Bill.Click
        ' Errors while parsing rows are skipped, so a short or malformed row leaves default field
        ' values instead of stopping the loop.
        On Error Resume Next
        Dim temp_Bill As JalbeNia.Business.PELBEDOR_Net.Bill
        Dim Item_Counter As Integer
        Item_Counter = 0
        Text_log.Clear()

        ' Turns CRLF into LF before splitting, so each text line becomes one bill item; a trailing
        ' newline adds one more, empty row.
        Dim filas() As String = Split(Replace(Text_ToPrint.Text, vbCrLf, vbLf), vbLf)
        ReDim temp_Bill.Items(0 To filas.Length - 1)
        Dim partes() As String
        For Item_Counter = 0 To filas.Length - 1
            ' Fields are positional: "A1,10.50,22,2,0,Pen,Blue" gives ItemCode A1, SubTotal 10.5,
            ' TAX 22, Quantity 2, Discount 0 and the two descriptions; Val reads the leading
            ' number with a dot as decimal point and gives 0 for non-numeric text.
            partes = Split(filas(Item_Counter), ",")
            temp_Bill.Items(Item_Counter).ItemCode = partes(0)
            temp_Bill.Items(Item_Counter).SubTotal = Val(partes(1))
            temp_Bill.Items(Item_Counter).TAX = Val(partes(2))
            temp_Bill.Items(Item_Counter).Quantity = Val(partes(3))
            temp_Bill.Items(Item_Counter).Discount = Val(partes(4))
            temp_Bill.Items(Item_Counter).Description.Description_1 = partes(5)
            temp_Bill.Items(Item_Counter).Description.Description_2 = partes(6)
        Next
        ' Clears the parsing errors so that only errors from the setup and payment assignments
        ' reach the check below.
        Err.Clear()

        PrepareECR()
        temp_Bill.BillPayment.Payed = Me.Text_TotalPayed.Text
        temp_Bill.BillPayment.PaymentType = Me.Text_PaymentType.Text
        ' Any error from the payment fields is shown and the bill is not printed.
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation) : Exit Sub
        ' Print_Bill returns text; any result other than "ok" produces the same generic warning.
        If (PELBEDOR_1.Print_Bill(temp_Bill) <> "ok") Then
            MsgBox("Problem printing", MsgBoxStyle.Exclamation)
        End If

    End Sub
End Class
