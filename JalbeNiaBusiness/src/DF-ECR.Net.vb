' Wraps one late-bound PELBEDOR.Main object, created by CreateObject, and exposes its
' cash-register operations to .NET callers through .NET structures, enums, methods and events.
' Each event from that object is forwarded unchanged through this class's own events. Setup data
' is copied field by field between the .NET and PELBEDOR structures in both directions, and drawer
' choices are turned into integers. Bills are printed by a fixed sequence: open, payment, items,
' legacy total, close. Every public method except Simulate catches and rethrows, so exceptions
' from the object reach the caller.
Imports PELBEDOR

Public Class PELBEDOR_Net
    ''' <summary>
    ''' Print_Bill prints only when Items is neither Nothing nor empty; otherwise nothing is sent
    ''' and Nothing is returned.
    ''' </summary>
    Public Structure Bill
        Public Items() As Item
        Public BillPayment As BillPayment
    End Structure

    ''' <summary>
    ''' Print_Bill sends Payed and PaymentType to the object before any item line.
    ''' </summary>
    Public Structure BillPayment
        Public Payed As Decimal
        Public PaymentType As String
    End Structure

    ''' <summary>
    ''' The setup conversions assign these enums straight across to the PELBEDOR fields, so the
    ''' numeric values, not the names, are what the object receives.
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
    ''' Same numeric copy as COMPort; Bits_8 arrives as 8.
    ''' </summary>
    Public Enum ComDataBits
        Bits_4 = 4
        Bits_5 = 5
        Bits_6 = 6
        Bits_7 = 7
        Bits_8 = 8
    End Enum

    Public Enum ComParity
        Even = 1
        Odd = 2
        None = 3
    End Enum

    ''' <summary>
    ''' Each value equals the line speed it names, so Bps_9600 is sent as 9600.
    ''' </summary>
    Public Enum ComSpeed
        Bps_4800 = 4800
        Bps_9600 = 9600
        Bps_19200 = 19200
    End Enum

    ''' <summary>
    ''' StopBits_0 through StopBits_2 are passed on as 0, 1 and 2 with no range check.
    ''' </summary>
    Public Enum ComStopBits
        StopBits_0 = 0
        StopBits_1 = 1
        StopBits_2 = 2
    End Enum

    Public Structure Descriptions
        Public Description_1 As String
        Public Description_2 As String
    End Structure

    ''' <summary>
    ''' Mapped to the integers 1 to 3 by convertDrawerUpToVB6 rather than cast directly.
    ''' </summary>
    Public Enum Drawers
        Drawer1 = 1
        Drawer2 = 2
        Drawer3 = 3
    End Enum

    ''' <summary>
    ''' get_Picture passes this value to the object as it stands, so its numbers (0, 10, 11, 20,
    ''' ...) must match what the object accepts.
    ''' </summary>
    Public Enum ECRPictureModels
        Generic = 0
        Olivetti_CRF_Logic = 10
        Olivetti_ORS8000 = 11
        Sarema_Extra = 20
        Sarema_Frontiera = 21
        IBM_Entry01 = 30
        Kabel_Generico = 40
    End Enum

    ''' <summary>
    ''' Both conversion functions copy every field here except Port_OpenClose; that flag reaches the
    ''' object only through set_ECR_Setup_Port_OpenClose.
    ''' </summary>
    Public Structure ECRSetUp
        Public ECR As PELBEDOR_Net.ECRType
        Public Protocol As String
        Public ECRDetails As ECR_Details
        Public COM_Port As COMPort
        Public COM_Speed As ComSpeed
        Public COM_Parity As ComParity
        Public COM_DataBits As ComDataBits
        Public COM_StopBits As ComStopBits
        Public Port_OpenClose As Boolean
    End Structure

    Public Enum ECRType
        Olivetti_PDK = 1
        Sarema_XonXoff = 20
        Kabel = 30
        RCH_G = 40
    End Enum

    ''' <summary>
    ''' Both detail blocks are copied on every conversion, whatever value ECR holds.
    ''' </summary>
    Public Structure ECR_Details
        Public SaremaXonXoff As SaremaXonXoffDetails
        Public Kabel As KabelDetails
    End Structure

    ''' <summary>
    ''' Nothing in ItemCode or either description is sent as an empty string; SubTotal, Discount,
    ''' TAX and Quantity are passed as they are.
    ''' </summary>
    Public Structure Item
        Public ItemCode As String
        Public Description As Descriptions
        Public SubTotal As Decimal
        Public Discount As Single
        Public TAX As Single
        Public Quantity As Long
    End Structure

    ''' <summary>
    ''' The PLU values and tender names here are copied one by one in the conversions, so a new PLU
    ''' or tender field needs a line in both.
    ''' </summary>
    Public Structure KabelDetails
        Public PLU As KabelPLU
        Public Tenders As KabelTenders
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

    Public Structure KabelTenders
        Public Tender1 As String
        Public Tender2 As String
        Public Tender3 As String
        Public Tender4 As String
    End Structure

    ''' <summary>
    ''' Handled like KabelDetails: ten PLU values and three tenders, each copied by name in both
    ''' conversions.
    ''' </summary>
    Public Structure SaremaXonXoffDetails
        Public PLU As SaremaXonXoffPLU
        Public Tenders As SaremaXonXoffTenders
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

    Public Structure SaremaXonXoffTenders
        Public Tender1 As String
        Public Tender2 As String
        Public Tender3 As String
    End Structure

    ''' <summary>
    ''' Passed unchanged to the object's ShowMessage, so Both is sent as 3.
    ''' </summary>
    Public Enum WhichDisplay
        [Operator] = 0
        Customer = 1
        Both = 3
    End Enum

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to this object's events. The object
    ''' is created when the wrapper is constructed, so a CreateObject failure surfaces from the
    ''' constructor, not from a later call.
    ''' </summary>
    Private WithEvents myPELBEDOR As Main = CreateObject("PELBEDOR.Main")

    ''' <summary>
    ''' Each event mirrors one event of the wrapped object and carries the same argument.
    ''' </summary>
    Public Event Errors(ByVal Description As String)
    Public Event Printing(ByVal Description As String)
    Public Event LicenseMessage(ByVal Message As String)
    Public Event Message(ByVal Message As String)
    Public Event GrandTotal(ByVal Money As Decimal)
    Public Event Change(ByVal Money As Decimal)
    Public Event SetUp(ByVal Information As String)

    Private Sub myPELBEDOR_Change(ByVal Money As Decimal) Handles myPELBEDOR.Change
        RaiseEvent Change(Money)
    End Sub

    ''' <summary>
    ''' The object's ECRSetUp event is re-raised here under the name SetUp.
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

    ''' <summary>
    ''' The Try/Catch here and in the methods below only rethrows, so callers see the object's
    ''' exception.
    ''' </summary>
    Public Sub ECR_Close()
        Try
            myPELBEDOR.ECR_Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The parameterless form asks the object to show its logging messages.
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

    ''' <summary>
    ''' The firmware string, like the serial number and the suggested setup below, comes from the
    ''' object unchanged.
    ''' </summary>
    Public Function get_ECR_Firmware() As String
        Try
            Return myPELBEDOR.get_ECR_Firmware()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function get_ECR_SerialNumber() As String
        Try
            Return myPELBEDOR.get_ECR_SerialNumber()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function get_ECR_SetUpSuggested() As String
        Try
            Return myPELBEDOR.get_ECR_SetUpSuggested()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The object's setup is copied into the .NET structure, so Port_OpenClose in the result keeps
    ''' its default False.
    ''' </summary>
    Public Function get_ECRSetup() As ECRSetUp
        Try
            Return convertECRSetUpToNet(myPELBEDOR.get_ECRSetup())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The object's picture Handle is wrapped in an IntPtr and turned into a System.Drawing.Image
    ''' by FromHbitmap.
    ''' </summary>
    Public Function get_Picture(ByVal ECR As ECRPictureModels) As System.Drawing.Image
        Try
            Return System.Drawing.Image.FromHbitmap(New IntPtr(myPELBEDOR.get_Picture(ECR).Handle))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function get_Version() As String
        Try
            Return myPELBEDOR.get_Version()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The parameterless form opens Drawer1.
    ''' </summary>
    Public Sub Open_Drawer()
        Try
            Open_Drawer(Drawers.Drawer1)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub Open_Drawer(ByVal Drawer As Drawers)
        Try
            myPELBEDOR.Open_Drawer(convertDrawerUpToVB6(Drawer))
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Calls must run in order: Print_Bill_Open, one Print_Bill_Payment, one Print_Bill_Item per
    ''' item, Print_Bill_Legacy, then Print_Bill_Close. If any step throws, the later steps,
    ''' Print_Bill_Close included, do not run, and the exception is rethrown.
    ''' </summary>
    Public Function Print_Bill(ByVal Bill_ToPrint As Bill) As String
        Try

            ' AndAlso checks for Nothing before Length is read, so a Bill with no array and a Bill
            ' with an empty array both skip printing.
            If Bill_ToPrint.Items IsNot Nothing AndAlso Bill_ToPrint.Items.Length > 0 Then
                myPELBEDOR.Print_Bill_Open()

                'Inserisce il pagamento
                myPELBEDOR.Print_Bill_Payment(Bill_ToPrint.BillPayment.Payed, Bill_ToPrint.BillPayment.PaymentType)

                ' Items go to the object in array order; a two-item array gives Items(0), then
                ' Items(1), after the payment line.
                For n As Integer = 0 To (Bill_ToPrint.Items.Length - 1)
                    Console.WriteLine(Bill_ToPrint.Items(n).ItemCode)
                    ' Only the three strings go through convertNothingToVB6; the numeric fields of
                    ' the structure cannot be Nothing.
                    myPELBEDOR.Print_Bill_Item(convertNothingToVB6(Bill_ToPrint.Items(n).ItemCode), convertNothingToVB6(Bill_ToPrint.Items(n).Description.Description_1), convertNothingToVB6(Bill_ToPrint.Items(n).Description.Description_2), Bill_ToPrint.Items(n).SubTotal, _
                                             Bill_ToPrint.Items(n).Discount, Bill_ToPrint.Items(n).TAX, Bill_ToPrint.Items(n).Quantity)

                Next

                Dim TotalOut As String
                ' The legacy total is read after the last item and before the bill is closed, and
                ' it becomes the return value.
                TotalOut = myPELBEDOR.Print_Bill_Legacy
                myPELBEDOR.Print_Bill_Close()
                Return TotalOut
            End If
        Catch ex As Exception
            Throw ex
        End Try
        ' Reached only when Items is Nothing or empty, since the printing branch returns or
        ' throws.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the object's answer for the given serial.
    ''' </summary>
    Public Function register(ByVal Serial As String) As Boolean
        Try
            Return myPELBEDOR.register(Serial)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Where is passed as its numeric value, 0, 1 or 3.
    ''' </summary>
    Public Sub ShowMessage(ByVal Where As WhichDisplay, ByVal MessageToShow As String)
        Try
            myPELBEDOR.ShowMessage(Where, MessageToShow)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The .NET setup is copied into a PELBEDOR.ECRSetUp first; Port_OpenClose is not part of that
    ''' copy.
    ''' </summary>
    Public Sub set_ECR_Setup(ByVal ECRInfo As ECRSetUp)
        Try
            myPELBEDOR.set_ECR_Setup(convertECRSetUpToVB6(ECRInfo))
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The parameterless form sets the flag to False.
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
            ' CObj makes this call late-bound, resolved by name at run time, so any failure to
            ' find or call the member appears only when it runs and is rethrown like the others.
            CObj(myPELBEDOR).set_ECR_Setup_Port_OpenClose(Value)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Reads and writes go straight to the object with no Try/Catch.
    ''' </summary>
    Public Property Simulate() As Boolean
        Get
            Return myPELBEDOR.Simulate
        End Get
        Set(ByVal Value As Boolean)
            myPELBEDOR.Simulate = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes ""; any other string, including "", is returned as given.
    ''' </summary>
    Private Function convertNothingToVB6(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value
    End Function

    ''' <summary>
    ''' Copies the payment fields one at a time and assigns Items from the PELBEDOR bill directly.
    ''' </summary>
    Private Function convertBillToNet(ByVal Bill As PELBEDOR.Bill) As Bill
        Dim BillToExport As New Bill
        BillToExport.BillPayment.Payed = Bill.BillPayment.Payed
        BillToExport.BillPayment.PaymentType = Bill.BillPayment.PaymentType
        BillToExport.Items = Bill.Items
        Return BillToExport
    End Function

    ''' <summary>
    ''' Mirror of convertBillToNet: payment fields copied one by one, Items assigned directly.
    ''' </summary>
    Private Function convertBillToVB6(ByVal Bill As Bill) As PELBEDOR.Bill
        Dim BillToExport As New PELBEDOR.Bill
        BillToExport.BillPayment.Payed = Bill.BillPayment.Payed
        BillToExport.BillPayment.PaymentType = Bill.BillPayment.PaymentType
        BillToExport.Items = Bill.Items
        Return BillToExport
    End Function

    ''' <summary>
    ''' Copies every field of the PELBEDOR setup by name into a new .NET structure: the COM settings
    ''' and ECR as numeric enum values, then both detail blocks, then Protocol. A field added to
    ''' ECRSetUp or its nested structures is dropped unless a line is added here and in
    ''' convertECRSetUpToVB6.
    ''' </summary>
    Private Function convertECRSetUpToNet(ByVal Info As PELBEDOR.ECRSetUp) As ECRSetUp
        Dim newInfo As New ECRSetUp
        newInfo.COM_DataBits = Info.COM_DataBits
        newInfo.COM_Parity = Info.COM_Parity
        newInfo.COM_Port = Info.COM_Port
        newInfo.COM_Speed = Info.COM_Speed
        newInfo.COM_StopBits = Info.COM_StopBits
        newInfo.ECR = Info.ECR

        ' PLU values are Single in both structures and are copied one to one, PLU1 to PLU15.
        newInfo.ECRDetails.Kabel.PLU.PLU1 = Info.ECRDetails.Kabel.PLU.PLU1
        newInfo.ECRDetails.Kabel.PLU.PLU2 = Info.ECRDetails.Kabel.PLU.PLU2
        newInfo.ECRDetails.Kabel.PLU.PLU3 = Info.ECRDetails.Kabel.PLU.PLU3
        newInfo.ECRDetails.Kabel.PLU.PLU4 = Info.ECRDetails.Kabel.PLU.PLU4
        newInfo.ECRDetails.Kabel.PLU.PLU5 = Info.ECRDetails.Kabel.PLU.PLU5
        newInfo.ECRDetails.Kabel.PLU.PLU6 = Info.ECRDetails.Kabel.PLU.PLU6
        newInfo.ECRDetails.Kabel.PLU.PLU7 = Info.ECRDetails.Kabel.PLU.PLU7
        newInfo.ECRDetails.Kabel.PLU.PLU8 = Info.ECRDetails.Kabel.PLU.PLU8
        newInfo.ECRDetails.Kabel.PLU.PLU9 = Info.ECRDetails.Kabel.PLU.PLU9
        newInfo.ECRDetails.Kabel.PLU.PLU10 = Info.ECRDetails.Kabel.PLU.PLU10
        newInfo.ECRDetails.Kabel.PLU.PLU11 = Info.ECRDetails.Kabel.PLU.PLU11
        newInfo.ECRDetails.Kabel.PLU.PLU12 = Info.ECRDetails.Kabel.PLU.PLU12
        newInfo.ECRDetails.Kabel.PLU.PLU13 = Info.ECRDetails.Kabel.PLU.PLU13
        newInfo.ECRDetails.Kabel.PLU.PLU14 = Info.ECRDetails.Kabel.PLU.PLU14
        newInfo.ECRDetails.Kabel.PLU.PLU15 = Info.ECRDetails.Kabel.PLU.PLU15
        newInfo.ECRDetails.Kabel.Tenders.Tender1 = Info.ECRDetails.Kabel.Tenders.Tender1
        newInfo.ECRDetails.Kabel.Tenders.Tender2 = Info.ECRDetails.Kabel.Tenders.Tender2
        newInfo.ECRDetails.Kabel.Tenders.Tender3 = Info.ECRDetails.Kabel.Tenders.Tender3
        newInfo.ECRDetails.Kabel.Tenders.Tender4 = Info.ECRDetails.Kabel.Tenders.Tender4

        ' The second detail block has ten PLU values and three tenders, fewer than the first, and
        ' each is copied by name.
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU1 = Info.ECRDetails.SaremaXonXoff.PLU.PLU1
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU2 = Info.ECRDetails.SaremaXonXoff.PLU.PLU2
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU3 = Info.ECRDetails.SaremaXonXoff.PLU.PLU3
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU4 = Info.ECRDetails.SaremaXonXoff.PLU.PLU4
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU5 = Info.ECRDetails.SaremaXonXoff.PLU.PLU5
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU6 = Info.ECRDetails.SaremaXonXoff.PLU.PLU6
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU7 = Info.ECRDetails.SaremaXonXoff.PLU.PLU7
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU8 = Info.ECRDetails.SaremaXonXoff.PLU.PLU8
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU9 = Info.ECRDetails.SaremaXonXoff.PLU.PLU9
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU10 = Info.ECRDetails.SaremaXonXoff.PLU.PLU10
        newInfo.ECRDetails.SaremaXonXoff.Tenders.Tender1 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender1
        newInfo.ECRDetails.SaremaXonXoff.Tenders.Tender2 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender2
        newInfo.ECRDetails.SaremaXonXoff.Tenders.Tender3 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender3

        newInfo.Protocol = Info.Protocol
        Return newInfo
    End Function

    ''' <summary>
    ''' Reverse of convertECRSetUpToNet, with the same field list and the same omission of
    ''' Port_OpenClose.
    ''' </summary>
    Private Function convertECRSetUpToVB6(ByVal Info As ECRSetUp) As PELBEDOR.ECRSetUp
        Dim newInfo As New PELBEDOR.ECRSetUp
        newInfo.COM_DataBits = Info.COM_DataBits
        newInfo.COM_Parity = Info.COM_Parity
        newInfo.COM_Port = Info.COM_Port
        newInfo.COM_Speed = Info.COM_Speed
        newInfo.COM_StopBits = Info.COM_StopBits
        newInfo.ECR = Info.ECR

        newInfo.ECRDetails.Kabel.PLU.PLU1 = Info.ECRDetails.Kabel.PLU.PLU1
        newInfo.ECRDetails.Kabel.PLU.PLU2 = Info.ECRDetails.Kabel.PLU.PLU2
        newInfo.ECRDetails.Kabel.PLU.PLU3 = Info.ECRDetails.Kabel.PLU.PLU3
        newInfo.ECRDetails.Kabel.PLU.PLU4 = Info.ECRDetails.Kabel.PLU.PLU4
        newInfo.ECRDetails.Kabel.PLU.PLU5 = Info.ECRDetails.Kabel.PLU.PLU5
        newInfo.ECRDetails.Kabel.PLU.PLU6 = Info.ECRDetails.Kabel.PLU.PLU6
        newInfo.ECRDetails.Kabel.PLU.PLU7 = Info.ECRDetails.Kabel.PLU.PLU7
        newInfo.ECRDetails.Kabel.PLU.PLU8 = Info.ECRDetails.Kabel.PLU.PLU8
        newInfo.ECRDetails.Kabel.PLU.PLU9 = Info.ECRDetails.Kabel.PLU.PLU9
        newInfo.ECRDetails.Kabel.PLU.PLU10 = Info.ECRDetails.Kabel.PLU.PLU10
        newInfo.ECRDetails.Kabel.PLU.PLU11 = Info.ECRDetails.Kabel.PLU.PLU11
        newInfo.ECRDetails.Kabel.PLU.PLU12 = Info.ECRDetails.Kabel.PLU.PLU12
        newInfo.ECRDetails.Kabel.PLU.PLU13 = Info.ECRDetails.Kabel.PLU.PLU13
        newInfo.ECRDetails.Kabel.PLU.PLU14 = Info.ECRDetails.Kabel.PLU.PLU14
        newInfo.ECRDetails.Kabel.PLU.PLU15 = Info.ECRDetails.Kabel.PLU.PLU15
        newInfo.ECRDetails.Kabel.Tenders.Tender1 = Info.ECRDetails.Kabel.Tenders.Tender1
        newInfo.ECRDetails.Kabel.Tenders.Tender2 = Info.ECRDetails.Kabel.Tenders.Tender2
        newInfo.ECRDetails.Kabel.Tenders.Tender3 = Info.ECRDetails.Kabel.Tenders.Tender3
        newInfo.ECRDetails.Kabel.Tenders.Tender4 = Info.ECRDetails.Kabel.Tenders.Tender4

        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU1 = Info.ECRDetails.SaremaXonXoff.PLU.PLU1
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU2 = Info.ECRDetails.SaremaXonXoff.PLU.PLU2
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU3 = Info.ECRDetails.SaremaXonXoff.PLU.PLU3
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU4 = Info.ECRDetails.SaremaXonXoff.PLU.PLU4
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU5 = Info.ECRDetails.SaremaXonXoff.PLU.PLU5
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU6 = Info.ECRDetails.SaremaXonXoff.PLU.PLU6
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU7 = Info.ECRDetails.SaremaXonXoff.PLU.PLU7
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU8 = Info.ECRDetails.SaremaXonXoff.PLU.PLU8
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU9 = Info.ECRDetails.SaremaXonXoff.PLU.PLU9
        newInfo.ECRDetails.SaremaXonXoff.PLU.PLU10 = Info.ECRDetails.SaremaXonXoff.PLU.PLU10
        newInfo.ECRDetails.SaremaXonXoff.Tenders.Tender1 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender1
        newInfo.ECRDetails.SaremaXonXoff.Tenders.Tender2 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender2
        newInfo.ECRDetails.SaremaXonXoff.Tenders.Tender3 = Info.ECRDetails.SaremaXonXoff.Tenders.Tender3

        newInfo.Protocol = Info.Protocol
        Return newInfo
    End Function

    ''' <summary>
    ''' Drawer1 to Drawer3 map to 1 to 3. Any other value, such as CType(7, Drawers), matches no
    ''' Case and falls through to 1.
    ''' </summary>
    Private Function convertDrawerUpToVB6(ByVal Drawer As Drawers) As Integer
        Select Case Drawer
            Case Drawers.Drawer1
                Return 1
            Case Drawers.Drawer2
                Return 2
            Case Drawers.Drawer3
                Return 3
        End Select
        Return 1
    End Function

End Class
