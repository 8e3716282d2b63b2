/*
 * Holds the driver's enums and sequential structs, plus the interfaces and provider that carry its
 * events into .NET. ECRSetUp nests ECR_Details, which holds the SaremaXonXoff and Kabel details
 * side by side. The whole structure crosses COM in field order with 4-byte packing. Adding or
 * removing a handler on a __Main_Event member goes through __Main_EventProvider. The provider
 * forwards it to ComEventsHelper under __Main's GUID and a fixed DispId from 1 to 7.
 */
using System;
using System.Runtime.InteropServices;

namespace PELBEDOR
{
	/// <summary>
	/// The driver's enums. Their numbers cross COM unchanged and equal those of the wrapper's enums
	/// of the same name.
	/// </summary>
	public enum ECRType
	{
		/// <summary>
		/// The numbers have gaps, and none of them is 0, so the ECR field of a freshly defaulted
		/// ECRSetUp matches no defined model.
		/// </summary>
		Olivetti_Logic = 1,
		Sarema_XonXoff = 20,
		Kabel = 30,
		RCH_G = 40,
	}

	public enum COMPort
	{
		COM1 = 1,
		COM2 = 2,
		COM3 = 3,
		COM4 = 4,
		COM5 = 5,
		COM6 = 6,
		COM7 = 7,
		COM8 = 8,
		COM9 = 9,
	}

	public enum ComSpeed
	{
		/// <summary>
		/// Each value is the bit rate itself, so (int)ComSpeed.BPS_9600 gives 9600 with no lookup
		/// table.
		/// </summary>
		BPS_4800 = 4800,
		BPS_9600 = 9600,
		BPS_19200 = 19200,
	}

	public enum ComParity
	{
		/// <summary>
		/// Parity starts at 1, so a defaulted struct carries parity 0, which is not a member.
		/// </summary>
		COM_PARITY_Even = 1,
		COM_PARITY_Odd = 2,
		COM_PARITY_None = 3,
	}

	public enum ComDataBits
	{
		COM_DATABIT_4 = 4,
		COM_DATABIT_5 = 5,
		COM_DATABIT_6 = 6,
		COM_DATABIT_7 = 7,
		COM_DATABIT_8 = 8,
	}

	public enum ComStopBits
	{
		/// <summary>
		/// 0 is a defined member here, so a defaulted struct already reads as COM_STOPBITS_0.
		/// </summary>
		COM_STOPBITS_0 = 0,
		COM_STOPBITS_1 = 1,
		COM_STOPBITS_2 = 2,
	}

	public enum Drawers
	{
		Drawer1 = 1,
		Drawer2 = 2,
		Drawer3 = 3,
	}

	public enum ECRPictureModels
	{
		Generic = 0,
		Olivetti_CRF_Logic = 10,
		Olivetti_ORS8000 = 11,
		Sarema_Extra = 20,
		Sarema_Frontiera = 21,
		IBM_Entry01 = 30,
		Kabel_Generico = 40,
	}

	/// <summary>
	/// Sequential layout with Pack 4 keeps the declared order and caps alignment at 4 bytes. Moving
	/// or inserting a field shifts every later offset the driver reads.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct ECRSetUp
	{
		public ECRType ECR;
		[MarshalAs(UnmanagedType.BStr)]
		public string Protocol;
		/// <summary>
		/// Both models' details are stored and marshaled on every call, whichever ECR is chosen;
		/// this is not a union.
		/// </summary>
		public ECR_Details ECRDetails;
		public COMPort COM_Port;
		public ComSpeed COM_Speed;
		public ComParity COM_Parity;
		public ComDataBits COM_DataBits;
		public ComStopBits COM_StopBits;
	}

	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct ECR_Details
	{
		public SaremaXonXoffDetails SaremaXonXoff;
		public KabelDetails Kabel;
	}

	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct KabelDetails
	{
		public KabelPLU PLU;
		public KabelTenders Tenders;
	}

	/// <summary>
	/// The fifteen floats lie back to back (60 bytes) and match the fifteen Kabel PLU setters one
	/// for one.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct KabelPLU
	{
		public float PLU1;
		public float PLU2;
		public float PLU3;
		public float PLU4;
		public float PLU5;
		public float PLU6;
		public float PLU7;
		public float PLU8;
		public float PLU9;
		public float PLU10;
		public float PLU11;
		public float PLU12;
		public float PLU13;
		public float PLU14;
		public float PLU15;
	}

	/// <summary>
	/// Each tender is a separate BSTR pointer. A null string marshals as a null BSTR.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct KabelTenders
	{
		[MarshalAs(UnmanagedType.BStr)]
		public string Tender1;
		[MarshalAs(UnmanagedType.BStr)]
		public string Tender2;
		[MarshalAs(UnmanagedType.BStr)]
		public string Tender3;
		[MarshalAs(UnmanagedType.BStr)]
		public string Tender4;
	}

	/// <summary>
	/// Items is a SAFEARRAY of the driver's item records, seen from .NET as a System.Array.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct Bill
	{
		/// <summary>
		/// VT_RECORD means each element must be a user-defined record type that the driver's type
		/// library describes. An array of any other element type cannot be marshaled.
		/// </summary>
		[MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD)]
		public Array Items;
		public BillPayment BillPayment;
	}

	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct BillPayment
	{
		/// <summary>
		/// Payed uses the same CURRENCY scaling by 10000 as the Print_Bill_Payment argument.
		/// </summary>
		[MarshalAs(UnmanagedType.Currency)]
		public decimal Payed;
		[MarshalAs(UnmanagedType.BStr)]
		public string PaymentType;
	}

	/// <summary>
	/// The coclass interface: New Main creates MainClass, and its members are those of Main___v0
	/// with the events of __Main.
	/// </summary>
	[ComImport]
	[Guid("039AC47C-3893-48BD-922F-DA6F6FFA9731")]
	[CoClass(typeof(MainClass))]
	public interface Main : Main___v0, __Main_Event
	{
	}

	/// <summary>
	/// As with Main, the CoClass attribute lets new Pictures() create a PicturesClass.
	/// </summary>
	[ComImport]
	[Guid("05888FD9-E579-4350-A126-977A3059BB7B")]
	[CoClass(typeof(PicturesClass))]
	public interface Pictures : _Pictures
	{
	}

	/// <summary>
	/// The .NET events of the source interface __Main. The driver's SetUp event is named ECRSetUp
	/// here.
	/// </summary>
	[ComEventInterface(typeof(__Main), typeof(__Main_EventProvider))]
	[ComVisible(false)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface __Main_Event
	{
		event __Main_ErrorsEventHandler Errors;
		event __Main_PrintingEventHandler Printing;
		event __Main_LicenseMessageEventHandler LicenseMessage;
		event __Main_MessageEventHandler Message;
		event __Main_GrandTotalEventHandler GrandTotal;
		event __Main_ChangeEventHandler Change;
		event __Main_SetUpEventHandler ECRSetUp;
	}

	/// <summary>
	/// Joins each event of __Main_Event to the driver's connection point by its DispId in __Main.
	/// </summary>
	internal sealed class __Main_EventProvider : __Main_Event
	{
		/// <summary>
		/// The COM object whose connection point every Combine and Remove call targets.
		/// </summary>
		private readonly object source;

		public __Main_EventProvider(object source)
		{
			this.source = source;
		}

		/// <summary>
		/// ComEventsHelper keeps one sink per source interface on the object. Handlers are stored
		/// by DispId, so several events share that sink.
		/// </summary>
		private void Combine(int dispid, Delegate handler)
		{
			ComEventsHelper.Combine(source, typeof(__Main).GUID, dispid, handler);
		}

		private void Remove(int dispid, Delegate handler)
		{
			ComEventsHelper.Remove(source, typeof(__Main).GUID, dispid, handler);
		}

		/// <summary>
		/// These DispIds must match __Main's methods. Swapping two numbers would deliver one
		/// event's calls to another event's handlers.
		/// </summary>
		public event __Main_ErrorsEventHandler Errors { add { Combine(1, value); } remove { Remove(1, value); } }
		public event __Main_PrintingEventHandler Printing { add { Combine(2, value); } remove { Remove(2, value); } }
		public event __Main_LicenseMessageEventHandler LicenseMessage { add { Combine(3, value); } remove { Remove(3, value); } }
		public event __Main_MessageEventHandler Message { add { Combine(4, value); } remove { Remove(4, value); } }
		public event __Main_GrandTotalEventHandler GrandTotal { add { Combine(5, value); } remove { Remove(5, value); } }
		public event __Main_ChangeEventHandler Change { add { Combine(6, value); } remove { Remove(6, value); } }
		public event __Main_SetUpEventHandler ECRSetUp { add { Combine(7, value); } remove { Remove(7, value); } }
	}
}
