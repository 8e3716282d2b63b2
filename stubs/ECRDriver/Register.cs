// Stand-in for the registered COM driver "PELBEDOR.Main" and the cash register on its serial port.
// There is no COM on this machine: CreateObject("PELBEDOR.Main") finds this class by its ProgId.
// It simulates one register from what the caller sets, and raises the driver's events. Its
// register always refuses: it stands in for the licence check, which stays in force.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Runtime.InteropServices;

namespace PELBEDOR.Stub
{
	[ComVisible(true)]
	[ProgId("PELBEDOR.Main")]
	public class Register : Main
	{
		private struct BillItem
		{
			public string ItemCode, Description_1, Description_2;
			public decimal SubTotal;
			public float Discount, TAX;
			public int Quantity;
		}

		private ECRSetUp setup;
		private bool portOpenClose;
		private List<BillItem> billItems;
		private decimal payed;
		private string paymentType;

		/// <summary>
		/// The stub raises these as plain .NET delegates from its own methods. The imported
		/// MainClass receives them from the COM object's connection point through
		/// __Main_EventProvider.
		/// </summary>
		public event __Main_ErrorsEventHandler Errors;
		public event __Main_PrintingEventHandler Printing;
		public event __Main_LicenseMessageEventHandler LicenseMessage;
		public event __Main_MessageEventHandler Message;
		public event __Main_GrandTotalEventHandler GrandTotal;
		public event __Main_ChangeEventHandler Change;
		public event __Main_SetUpEventHandler ECRSetUp;

		public bool Simulate { get; set; }

		private static string Money(decimal value)
		{
			return value.ToString("0.00", CultureInfo.InvariantCulture);
		}

		private static string Describe(ECRSetUp info)
		{
			return string.Format("{0} on {1}: {2} bps, {3} data bits, parity {4}, {5} stop bits", info.ECR, info.COM_Port,
				(int)info.COM_Speed, (int)info.COM_DataBits, info.COM_Parity.ToString().Replace("COM_PARITY_", ""), (int)info.COM_StopBits);
		}

		/// <summary>The register answers only once a model is set up; else it raises Errors.</summary>
		private bool IsSetUp()
		{
			if (Enum.IsDefined(typeof(ECRType), setup.ECR)) return true;
			Errors?.Invoke("The register is not set up: call set_ECR_Setup first");
			return false;
		}

		private bool IsBillOpen()
		{
			if (billItems != null) return true;
			Errors?.Invoke("No bill is open: call Print_Bill_Open first");
			return false;
		}

		public ECRSetUp get_ECRSetup() { return setup; }

		public string get_Version()
		{
			return "PELBEDOR stand-in " + typeof(Register).Assembly.GetName().Version;
		}

		public void set_ECR_Setup(ref ECRSetUp ECRInfo)
		{
			setup = ECRInfo;
			ECRSetUp?.Invoke(Describe(setup));
		}

		public void set_ECR_Setup_Port_OpenClose(bool Value) { portOpenClose = Value; }

		public void set_ECR_Setup_ECR(ECRType ECR) { setup.ECR = ECR; }
		public void set_ECR_Setup_DIRECT_COM_DataBits(ComDataBits COM_DataBits) { setup.COM_DataBits = COM_DataBits; }
		public void set_ECR_Setup_DIRECT_COM_Parity(ComParity COM_Parity) { setup.COM_Parity = COM_Parity; }
		public void set_ECR_Setup_DIRECT_COM_Port(COMPort COM_Port) { setup.COM_Port = COM_Port; }
		public void set_ECR_Setup_DIRECT_COM_Speed(ComSpeed COM_Speed) { setup.COM_Speed = COM_Speed; }
		public void set_ECR_Setup_DIRECT_COM_StopBits(ComStopBits COM_StopBits) { setup.COM_StopBits = COM_StopBits; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_1(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU1 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_2(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU2 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_3(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU3 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_4(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU4 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_5(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU5 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_6(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU6 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_7(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU7 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_8(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU8 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_9(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU9 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_10(float Value) { setup.ECRDetails.SaremaXonXoff.PLU.PLU10 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender1(string Value) { setup.ECRDetails.SaremaXonXoff.Tenders.Tender1 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender2(string Value) { setup.ECRDetails.SaremaXonXoff.Tenders.Tender2 = Value; }
		public void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender3(string Value) { setup.ECRDetails.SaremaXonXoff.Tenders.Tender3 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_Tender1(string Value) { setup.ECRDetails.Kabel.Tenders.Tender1 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_Tender2(string Value) { setup.ECRDetails.Kabel.Tenders.Tender2 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_Tender3(string Value) { setup.ECRDetails.Kabel.Tenders.Tender3 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_Tender4(string Value) { setup.ECRDetails.Kabel.Tenders.Tender4 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_1(float Value) { setup.ECRDetails.Kabel.PLU.PLU1 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_2(float Value) { setup.ECRDetails.Kabel.PLU.PLU2 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_3(float Value) { setup.ECRDetails.Kabel.PLU.PLU3 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_4(float Value) { setup.ECRDetails.Kabel.PLU.PLU4 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_5(float Value) { setup.ECRDetails.Kabel.PLU.PLU5 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_6(float Value) { setup.ECRDetails.Kabel.PLU.PLU6 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_7(float Value) { setup.ECRDetails.Kabel.PLU.PLU7 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_8(float Value) { setup.ECRDetails.Kabel.PLU.PLU8 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_9(float Value) { setup.ECRDetails.Kabel.PLU.PLU9 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_10(float Value) { setup.ECRDetails.Kabel.PLU.PLU10 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_11(float Value) { setup.ECRDetails.Kabel.PLU.PLU11 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_12(float Value) { setup.ECRDetails.Kabel.PLU.PLU12 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_13(float Value) { setup.ECRDetails.Kabel.PLU.PLU13 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_14(float Value) { setup.ECRDetails.Kabel.PLU.PLU14 = Value; }
		public void set_ECR_Setup_DIRECT_Details_Kabel_PLU_15(float Value) { setup.ECRDetails.Kabel.PLU.PLU15 = Value; }

		public string get_ECR_SerialNumber()
		{
			if (!IsSetUp()) return "";
			return string.Format("{0}-{1:D2}{2:D2}", setup.ECR, (int)setup.ECR, (int)setup.COM_Port);
		}

		public string get_ECR_Firmware()
		{
			if (!IsSetUp()) return "";
			return string.Format("{0} firmware 1.{1:D2} on {2}", setup.ECR, (int)setup.ECR, setup.COM_Port);
		}

		/// <summary>9600 bps, 8 data bits, no parity and 1 stop bit on the port set up, with the
		/// model's PLU and tender counts.</summary>
		public string get_ECR_SetUpSuggested()
		{
			if (!IsSetUp()) return "";
			ECRSetUp suggested = new ECRSetUp { ECR = setup.ECR, COM_Port = setup.COM_Port, COM_Speed = ComSpeed.BPS_9600,
				COM_DataBits = ComDataBits.COM_DATABIT_8, COM_Parity = ComParity.COM_PARITY_None, COM_StopBits = ComStopBits.COM_STOPBITS_1 };
			int plu = setup.ECR == ECRType.Kabel ? 15 : setup.ECR == ECRType.Sarema_XonXoff ? 10 : 0;
			int tenders = setup.ECR == ECRType.Kabel ? 4 : setup.ECR == ECRType.Sarema_XonXoff ? 3 : 0;
			return string.Format("{0}; {1} PLU, {2} tenders", Describe(suggested), plu, tenders);
		}

		public void ECR_Reset(bool ShowLoggingMessages = true)
		{
			if (!IsSetUp()) return;
			bool dropped = billItems != null;
			billItems = null;
			if (!ShowLoggingMessages) return;
			Message?.Invoke("Reset of " + setup.ECR + " on " + setup.COM_Port);
			Message?.Invoke(dropped ? "The open bill was dropped" : "No bill was open");
			Message?.Invoke("The register is ready");
		}

		public void Open_Drawer(Drawers Drawer = Drawers.Drawer1)
		{
			if (IsSetUp()) Message?.Invoke("Drawer " + (int)Drawer + " opened");
		}

		public void ShowMessage(WhichDisplay Where, string MessageToShow)
		{
			if (IsSetUp()) Message?.Invoke(Where + " display: " + MessageToShow);
		}

		public void ECR_Close()
		{
			Message?.Invoke(portOpenClose ? "Port " + setup.COM_Port + " already closed: the driver opens and closes it for each command"
				: "Port " + setup.COM_Port + " closed");
		}

		public void Print_Bill_Open()
		{
			if (!IsSetUp()) return;
			billItems = new List<BillItem>();
			payed = 0;
			paymentType = "";
		}

		public void Print_Bill_Payment(decimal Payed, string PaymentType)
		{
			if (!IsBillOpen()) return;
			payed = Payed;
			paymentType = PaymentType;
		}

		public void Print_Bill_Item(string ItemCode, string Description_1, string Description_2, decimal SubTotal, float Discount, float TAX, int Quantity)
		{
			if (!IsBillOpen()) return;
			billItems.Add(new BillItem { ItemCode = ItemCode, Description_1 = Description_1, Description_2 = Description_2,
				SubTotal = SubTotal, Discount = Discount, TAX = TAX, Quantity = Quantity });
		}

		/// <summary>Prints the open bill: each line is SubTotal x Quantity less Discount per cent,
		/// rounded to cents (TAX is the VAT rate, already in the price). Returns "ok" when the
		/// payment covers the total, else the error's text.</summary>
		public string Print_Bill_Legacy()
		{
			if (!IsBillOpen()) return "No bill is open";
			decimal total = 0;
			foreach (BillItem item in billItems)
			{
				decimal line = Math.Round(item.SubTotal * item.Quantity * (100 - (decimal)item.Discount) / 100, 2, MidpointRounding.AwayFromZero);
				total += line;
				Printing?.Invoke(string.Format(CultureInfo.InvariantCulture, "{0} {1} {2} {3} x {4} -{5}% VAT {6}% = {7}", item.ItemCode,
					item.Description_1, item.Description_2, item.Quantity, Money(item.SubTotal), item.Discount, item.TAX, Money(line)));
			}
			GrandTotal?.Invoke(total);
			if (payed >= total)
			{
				Change?.Invoke(payed - total);
				return "ok";
			}
			string problem = "Payment of " + Money(payed) + " " + paymentType + " is short of the total " + Money(total);
			Errors?.Invoke(problem);
			return problem;
		}

		public void Print_Bill_Close() { billItems = null; }

		public bool register(string Serial)
		{
			LicenseMessage?.Invoke("Serial " + Serial + " refused: this stand-in has no licence to grant");
			return false;
		}

		public string Print_Bill(ref Bill Bill_ToPrint)
		{
			throw new NotSupportedException("The wrapper prints a bill line by line; the stand-in has no whole-bill Print_Bill");
		}

		public stdole.StdPicture get_Picture(ECRPictureModels ECR)
		{
			throw new NotSupportedException("An OLE picture needs Windows GDI, which this machine lacks");
		}
	}
}
