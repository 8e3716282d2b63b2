''' <summary>
''' Sets the register up, prints a two-item bill paid in cash and shows the service's answer and the
''' firmware, through the register web service at the URL of the setting or the one given.
''' </summary>
Module Example
    Private Function NewItem(ByVal Code As String, ByVal Description As String, ByVal Price As Decimal, ByVal Quantity As Long) As Item
        Dim item As New Item
        item.ItemCode = Code
        item.Description = New Descriptions
        item.Description.Description_1 = Description
        item.SubTotal = Price
        item.TAX = 22
        item.Quantity = Quantity
        Return item
    End Function

    Sub Main(ByVal args() As String)
        Dim service As New UseWebService.PELBEDOR.PELBEDOR
        If args.Length > 0 Then service.Url = args(0)

        Dim setup As New ECRSetUp
        setup.ECR = ECRType.Olivetti_PDK
        setup.COM_Port = COMPort.COM2
        setup.COM_Speed = ComSpeed.Bps_9600
        setup.COM_Parity = ComParity.None
        setup.COM_DataBits = ComDataBits.Bits_8
        setup.COM_StopBits = ComStopBits.StopBits_1
        service.set_ECR_Setup(setup)

        Dim bill As New Bill
        bill.Items = New Item() {NewItem("001", "Coffee", 1.2D, 2), NewItem("002", "Croissant", 1.5D, 1)}
        bill.BillPayment = New BillPayment
        bill.BillPayment.Payed = 5
        bill.BillPayment.PaymentType = "Cash"
        Console.WriteLine("Print_Bill: " & service.Print_Bill(bill))
        Console.WriteLine("Firmware: " & service.get_ECR_Firmware())
    End Sub
End Module
