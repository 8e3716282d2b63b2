''' <summary>
''' PELBEDOR_Net as Form1 joins it: CreateObject finds the driver stand-in beside this assembly.
''' </summary>
Public Class WrapperTests
    ''' <summary>
    ''' Each test gets its own wrapper and lists, so handlers and collected strings never mix
    ''' between tests.
    ''' </summary>
    Private ReadOnly register As New PELBEDOR_Net
    Private ReadOnly messages As New List(Of String)
    Private ReadOnly errors As New List(Of String)

    Public Sub New()
        ' Every Message and Errors string is appended to its list, and the tests then compare
        ' those lists.
        AddHandler register.Message, AddressOf messages.Add
        AddHandler register.Errors, AddressOf errors.Add
    End Sub

    ''' <summary>
    ''' Only the model, COM3 and 19200 bps are set, and every other setting keeps its default.
    ''' </summary>
    Private Sub SetUp(ByVal ECR As PELBEDOR_Net.ECRType)
        Dim setup As New PELBEDOR_Net.ECRSetUp
        setup.ECR = ECR
        setup.COM_Port = PELBEDOR_Net.COMPort.COM3
        setup.COM_Speed = PELBEDOR_Net.ComSpeed.Bps_19200
        register.set_ECR_Setup(setup)
    End Sub

    Private Function NewBill(ByVal Payed As Decimal) As PELBEDOR_Net.Bill
        Dim bill As New PELBEDOR_Net.Bill
        ' ReDim with upper bound 1 gives two items, at indices 0 and 1.
        ReDim bill.Items(1)
        bill.Items(0).ItemCode = "A1"
        bill.Items(0).SubTotal = 10.35D
        bill.Items(0).Quantity = 2
        bill.Items(0).Discount = 10
        bill.Items(0).TAX = 22
        bill.Items(1).ItemCode = "B2"
        bill.Items(1).SubTotal = 3
        bill.Items(1).Quantity = 1
        bill.BillPayment.Payed = Payed
        bill.BillPayment.PaymentType = "Cash"
        Return bill
    End Function

    <Fact>
    Public Sub Version()
        Assert.StartsWith("PELBEDOR stand-in", register.get_Version())
    End Sub

    <Fact>
    Public Sub SetupIsSetAndReadBack()
        Dim lines As New List(Of String)
        AddHandler register.SetUp, AddressOf lines.Add
        Dim setup As New PELBEDOR_Net.ECRSetUp
        setup.ECR = PELBEDOR_Net.ECRType.Sarema_XonXoff
        setup.Protocol = "XonXoff"
        setup.COM_Port = PELBEDOR_Net.COMPort.COM4
        setup.COM_Speed = PELBEDOR_Net.ComSpeed.Bps_4800
        setup.COM_Parity = PELBEDOR_Net.ComParity.Even
        setup.COM_DataBits = PELBEDOR_Net.ComDataBits.Bits_7
        setup.COM_StopBits = PELBEDOR_Net.ComStopBits.StopBits_2
        setup.Port_OpenClose = True
        ' The nested detail members are assigned in place with no New, on both the SaremaXonXoff
        ' and Kabel branches.
        setup.ECRDetails.SaremaXonXoff.PLU.PLU10 = 10.5
        setup.ECRDetails.SaremaXonXoff.Tenders.Tender3 = "Card"
        setup.ECRDetails.Kabel.PLU.PLU15 = 15.5
        setup.ECRDetails.Kabel.Tenders.Tender4 = "Cheque"
        register.set_ECR_Setup(setup)

        ' The SetUp event fires once with a summary line that leaves out Protocol and
        ' Port_OpenClose.
        Assert.Equal({"Sarema_XonXoff on COM4: 4800 bps, 7 data bits, parity Even, 2 stop bits"}, lines)
        ' Port_OpenClose is not carried to the driver, so it comes back False.
        setup.Port_OpenClose = False
        ' The comparison covers Protocol and both detail branches, so each of them must survive
        ' the round trip.
        Assert.Equal(setup, register.get_ECRSetup())
    End Sub

    <Fact>
    Public Sub SerialNumberFirmwareAndSuggestedSetupOfTheModel()
        SetUp(PELBEDOR_Net.ECRType.Kabel)
        Assert.Equal("Kabel-3003", register.get_ECR_SerialNumber())
        Assert.Equal("Kabel firmware 1.30 on COM3", register.get_ECR_Firmware())
        Assert.Equal("Kabel on COM3: 9600 bps, 8 data bits, parity None, 1 stop bits; 15 PLU, 4 tenders", register.get_ECR_SetUpSuggested())
        Assert.Empty(errors)
    End Sub

    <Fact>
    Public Sub ResetShowsItsMessagesUnlessAskedNotTo()
        SetUp(PELBEDOR_Net.ECRType.RCH_G)
        ' Passing False keeps the reset silent, while the call with no argument shows its
        ' messages.
        register.ECR_Reset(False)
        Assert.Empty(messages)
        register.ECR_Reset()
        Assert.Contains("Reset of RCH_G on COM3", messages)
    End Sub

    <Fact>
    Public Sub OpenDrawerFallsBackToDrawer1()
        SetUp(PELBEDOR_Net.ECRType.Kabel)
        register.Open_Drawer()
        register.Open_Drawer(PELBEDOR_Net.Drawers.Drawer3)
        ' 7 is no defined drawer, so like the call with no argument it opens Drawer 1.
        register.Open_Drawer(CType(7, PELBEDOR_Net.Drawers))
        Assert.Equal({"Drawer 1 opened", "Drawer 3 opened", "Drawer 1 opened"}, messages)
    End Sub

    <Fact>
    Public Sub ShowMessageReachesTheDisplay()
        SetUp(PELBEDOR_Net.ECRType.Kabel)
        register.ShowMessage(PELBEDOR_Net.WhichDisplay.Both, "Welcome")
        Assert.Equal({"Both display: Welcome"}, messages)
    End Sub

    <Fact>
    Public Sub CloseAndPortOpenCloseReachTheDriver()
        SetUp(PELBEDOR_Net.ECRType.Kabel)
        ' Closing first shuts COM3. With Port_OpenClose True the driver reports the port as
        ' already closed. Calling the setter with no argument turns this off again, so the third
        ' close shuts the port once more.
        register.ECR_Close()
        register.set_ECR_Setup_Port_OpenClose(True)
        register.ECR_Close()
        register.set_ECR_Setup_Port_OpenClose()
        register.ECR_Close()
        Assert.Equal({"Port COM3 closed", "Port COM3 already closed: the driver opens and closes it for each command", "Port COM3 closed"}, messages)
    End Sub

    <Fact>
    Public Sub PrintBillRelaysTotalAndChange()
        Dim printed As New List(Of String)
        Dim totals As New List(Of Decimal)
        AddHandler register.Printing, AddressOf printed.Add
        AddHandler register.GrandTotal, AddressOf totals.Add
        AddHandler register.Change, AddressOf totals.Add
        SetUp(PELBEDOR_Net.ECRType.Kabel)
        ' A1 gives 2 × 10.35 = 20.70, and less 10% that is 18.63; the 22% VAT leaves it unchanged.
        ' B2 adds 3.00, for a total of 21.63. Paying 25 leaves 3.37 change.
        Assert.Equal("ok", register.Print_Bill(NewBill(25)))
        Assert.Equal({"A1   2 x 10.35 -10% VAT 22% = 18.63", "B2   1 x 3.00 -0% VAT 0% = 3.00"}, printed)
        Assert.Equal({21.63D, 3.37D}, totals)
    End Sub

    <Fact>
    Public Sub RegisterIsRefused()
        Dim licence As New List(Of String)
        AddHandler register.LicenseMessage, AddressOf licence.Add
        ' Any serial is refused, and exactly one LicenseMessage is raised.
        Assert.False(register.register("ANY-SERIAL"))
        Assert.Single(licence)
    End Sub

    <Fact>
    Public Sub SimulateIsTheDriversFlag()
        register.Simulate = True
        Assert.True(register.Simulate)
    End Sub

    <Fact>
    Public Sub BillWithoutItemsPrintsNothing()
        Dim printed As New List(Of String)
        AddHandler register.Printing, AddressOf printed.Add
        Dim bill As PELBEDOR_Net.Bill = NewBill(25)
        bill.Items = Nothing
        ' No setup is made here, yet Errors stays empty. This shows that Nothing or an empty item
        ' array returns Nothing before any call that needs the register.
        Assert.Null(register.Print_Bill(bill))
        bill.Items = New PELBEDOR_Net.Item() {}
        Assert.Null(register.Print_Bill(bill))
        Assert.Empty(printed)
        Assert.Empty(errors)
    End Sub

    <Fact>
    Public Sub ShortPaymentIsAnError()
        SetUp(PELBEDOR_Net.ECRType.Kabel)
        ' 20 is below the 21.63 total, so the answer is the error text, raised once through
        ' Errors.
        Dim answer As String = register.Print_Bill(NewBill(20))
        Assert.NotEqual("ok", answer)
        Assert.Equal({answer}, errors)
    End Sub

    <Fact>
    Public Sub RegisterCallsBeforeSetupAreErrors()
        ' Before any setup, the firmware call returns an empty string and the drawer opens
        ' nothing. Each call raises one Errors entry and no Message.
        Assert.Equal("", register.get_ECR_Firmware())
        register.Open_Drawer()
        Assert.Equal(2, errors.Count)
        Assert.Empty(messages)
    End Sub
End Class
