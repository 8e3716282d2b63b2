Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The web client against the web service stand-in, started on a free loopback port.
''' </summary>
Public Class WebClientTests
    ''' <summary>
    ''' ServiceUrl is a Shared ReadOnly field, so StartService runs once for the class and every
    ''' test instance talks to the same listener.
    ''' </summary>
    Private Shared ReadOnly ServiceUrl As String = StartService()
    Private ReadOnly service As New UseWebService.PELBEDOR.PELBEDOR

    Private Shared Function StartService() As String
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim url As String = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/PELBEDOR.asmx"
        ' The probe is stopped before Listen so that the HttpListener can bind the same port.
        probe.Stop()
        Dim listener As HttpListener = PELBEDOR.WebService.Program.Listen(url)
        ' Serve runs on its own background thread, so the tests can go on and the thread does not
        ' keep the process alive when they end.
        Dim server As New Thread(Sub() PELBEDOR.WebService.Program.Serve(listener))
        server.IsBackground = True
        server.Start()
        Return url
    End Function

    ''' <summary>
    ''' This runs before every test, so each test can rely on Sarema_XonXoff at 19200 bps on COM5
    ''' with "Card" as Tender2.
    ''' </summary>
    Public Sub New()
        service.Url = ServiceUrl
        Dim setup As New ECRSetUp
        setup.ECR = ECRType.Sarema_XonXoff
        setup.COM_Port = COMPort.COM5
        setup.COM_Speed = ComSpeed.Bps_19200
        ' Each level of ECRDetails is created with New before Tender2 is assigned.
        setup.ECRDetails = New ECR_Details
        setup.ECRDetails.SaremaXonXoff = New SaremaXonXoffDetails
        setup.ECRDetails.SaremaXonXoff.Tenders = New SaremaXonXoffTenders
        setup.ECRDetails.SaremaXonXoff.Tenders.Tender2 = "Card"
        service.set_ECR_Setup(setup)
    End Sub

    <Fact>
    Public Sub SetupIsSetAndReadBack()
        ' The setup is read back through the service and compared with what the constructor sent.
        Dim setup As ECRSetUp = service.get_ECRSetup()
        Assert.Equal(ECRType.Sarema_XonXoff, setup.ECR)
        Assert.Equal(COMPort.COM5, setup.COM_Port)
        Assert.Equal(ComSpeed.Bps_19200, setup.COM_Speed)
        Assert.Equal("Card", setup.ECRDetails.SaremaXonXoff.Tenders.Tender2)
    End Sub

    <Fact>
    Public Sub PrintBillAnswersOk()
        Dim item As New Item
        item.ItemCode = "A1"
        item.Description = New Descriptions
        item.SubTotal = 4.5D
        item.Quantity = 2
        Dim bill As New Bill
        bill.Items = New Item() {item}
        bill.BillPayment = New BillPayment
        bill.BillPayment.Payed = 9
        ' Payed is 4.5 × 2 = 9, exactly the item total. Description has no text and TAX is left
        ' unset.
        Assert.Equal("ok", service.Print_Bill(bill))
    End Sub

    <Fact>
    Public Sub FirmwareAndSuggestedSetupOfTheModelSet()
        Assert.Equal("Sarema_XonXoff firmware 1.20 on COM5", service.get_ECR_Firmware())
        ' Only the end is checked, because the start repeats the setup line. The model set here
        ' reports 10 PLU and 3 tenders.
        Assert.EndsWith("; 10 PLU, 3 tenders", service.get_ECR_SetUpSuggested())
    End Sub

    <Fact>
    Public Sub ResetDrawerAndDisplayMessageComplete()
        ' Nothing is asserted, so this test passes as long as none of the three calls throws.
        service.ECR_Reset()
        service.Open_Drawer(Drawers.Drawer2)
        service.ShowMessage(WhichDisplay.Operator, "Hello")
    End Sub

    <Fact>
    Public Sub PictureIsAnImage()
        Assert.IsType(Of Image)(service.get_Picture(ECRPictureModels.Kabel_Generico))
    End Sub

    <Fact>
    Public Sub AsyncOperationCompletesWithItsResult()
        Dim done As New ManualResetEvent(False)
        Dim result As String = Nothing
        ' The handler is attached before the call starts, so the completed event cannot fire
        ' unheard. done.Set releases the wait below.
        AddHandler service.get_ECR_FirmwareCompleted, Sub(sender, e)
                                                          result = e.Result
                                                          done.Set()
                                                      End Sub
        service.get_ECR_FirmwareAsync()
        ' WaitOne gives up after 10000 ms and returns False, which fails the test instead of
        ' hanging it.
        Assert.True(done.WaitOne(10000))
        Assert.Equal("Sarema_XonXoff firmware 1.20 on COM5", result)
    End Sub

    <Fact>
    Public Sub DefaultCredentialsStayOnlyOnLocalhostUnlessSetByTheCaller()
        ' A new client starts with default credentials on. Pointing it at ServiceUrl switches them
        ' off, unless the caller set the property before changing Url.
        Dim client As New UseWebService.PELBEDOR.PELBEDOR
        Assert.True(client.UseDefaultCredentials)
        client.Url = ServiceUrl
        Assert.False(client.UseDefaultCredentials)
        client = New UseWebService.PELBEDOR.PELBEDOR
        client.UseDefaultCredentials = True
        client.Url = ServiceUrl
        Assert.True(client.UseDefaultCredentials)
    End Sub
End Class
