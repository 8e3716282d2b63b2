/*
 * Declares the managed view of a COM component's interfaces so .NET code can call it through the
 * runtime's COM interop layer. _Main is the command interface: it reads and writes ECR setup
 * values, prints bills either whole or through open, item, payment and close calls, shows
 * messages, returns pictures, opens drawers and resets or closes the device. _Pictures holds only
 * the picture lookup, and __Main is a dispatch-only interface of seven notifications. The
 * delegates at the end mirror those seven methods one for one. Each method is an InternalCall with
 * no body, so the attribute values here are what decide how each call reaches native code.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PELBEDOR
{
	/// <summary>
	/// A ComImport interface without an InterfaceType attribute is dual, so the runtime binds calls
	/// through its vtable. The order of members therefore fixes their native slots: reordering,
	/// inserting or removing a method shifts every later call to the wrong native function. The
	/// GUID must equal the IID the component implements, or casting the COM object to this
	/// interface throws InvalidCastException.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[Guid("039AC47C-3893-48BD-922F-DA6F6FFA9731")]
	[ComImport]
	public interface _Main
	{
		/// <summary>
		/// The runtime supplies the call stub for InternalCall members. The DispId is what
		/// late-bound IDispatch callers use, so these numbers must stay exactly as the component's
		/// type library assigns them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809491)]
		ECRSetUp get_ECRSetup();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809492)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_Version();

		/// <summary>
		/// [In][Out] ref passes the setup value in both directions, so changes the component makes
		/// are visible in the caller's variable after the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809493)]
		void set_ECR_Setup([In][Out] ref ECRSetUp ECRInfo);

		/// <summary>
		/// These setters change one setup field each instead of passing the whole setup value. Enum
		/// arguments cross as their underlying integers, so any integer cast to the enum reaches
		/// the component, whether or not it is a named member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809494)]
		void set_ECR_Setup_DIRECT_COM_DataBits([In] ComDataBits COM_DataBits);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809495)]
		void set_ECR_Setup_DIRECT_COM_Parity([In] ComParity COM_Parity);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809496)]
		void set_ECR_Setup_DIRECT_COM_Port([In] COMPort COM_Port);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809497)]
		void set_ECR_Setup_DIRECT_COM_Speed([In] ComSpeed COM_Speed);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809498)]
		void set_ECR_Setup_DIRECT_COM_StopBits([In] ComStopBits COM_StopBits);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809499)]
		void set_ECR_Setup_ECR([In] ECRType ECR);

		/// <summary>
		/// PLU values are 32-bit floats and keep only about seven significant digits. For example,
		/// 123456.78 is sent as the nearest float, 123456.78125.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809500)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_1([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809501)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_2([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809502)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_3([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809503)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_4([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809504)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_5([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809505)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_6([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809506)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_7([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809507)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_8([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809508)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_9([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809509)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_10([In] float Value);

		/// <summary>
		/// Tender text crosses as a BSTR, and a null string reaches the component as a null BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809510)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender1([In][MarshalAs(UnmanagedType.BStr)] string Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809511)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender2([In][MarshalAs(UnmanagedType.BStr)] string Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809512)]
		void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender3([In][MarshalAs(UnmanagedType.BStr)] string Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809514)]
		void ShowMessage([In] WhichDisplay Where, [In][MarshalAs(UnmanagedType.BStr)] string MessageToShow);

		/// <summary>
		/// The picture comes back as a COM interface pointer wrapped in a runtime callable wrapper.
		/// The same lookup exists on _Pictures under its own DispId.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809515)]
		[return: MarshalAs(UnmanagedType.Interface)]
		stdole.StdPicture get_Picture([In] ECRPictureModels ECR);

		/// <summary>
		/// Bill_ToPrint is passed both ways like ECRInfo above, so the caller may see it changed
		/// afterward. The BSTR result is converted to a managed string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809516)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string Print_Bill([In][Out] ref Bill Bill_ToPrint);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809517)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string Print_Bill_Legacy();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809518)]
		void Print_Bill_Open();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809519)]
		void Print_Bill_Close();

		/// <summary>
		/// Currency marshaling turns the decimal into COM CURRENCY, a 64-bit integer scaled by
		/// 10,000. For example, 12.34567 is sent as 123457, which is 12.3457. A value beyond about
		/// ±922 trillion cannot be converted.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809520)]
		void Print_Bill_Payment([In][MarshalAs(UnmanagedType.Currency)] decimal Payed, [In][MarshalAs(UnmanagedType.BStr)] string PaymentType);

		/// <summary>
		/// The native signature fixes the argument order: three BSTRs, a CURRENCY subtotal, two
		/// floats and a 32-bit quantity. Swapping Discount and TAX at a call site still compiles
		/// because both are float, but each value then lands in the other's slot.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809521)]
		void Print_Bill_Item([In][MarshalAs(UnmanagedType.BStr)] string ItemCode, [In][MarshalAs(UnmanagedType.BStr)] string Description_1, [In][MarshalAs(UnmanagedType.BStr)] string Description_2, [MarshalAs(UnmanagedType.Currency)][In] decimal SubTotal, [In] float Discount, [In] float TAX, [In] int Quantity);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809523)]
		void ECR_Close();

		/// <summary>
		/// A C# caller may omit Drawer, in which case Drawers.Drawer1 is passed. The default is
		/// compiled into the calling code, so changing it here affects only callers rebuilt
		/// afterward.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809524)]
		void Open_Drawer([Optional][In][DefaultParameterValue(Drawers.Drawer1)] Drawers Drawer);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809525)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_ECR_SerialNumber();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809526)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_ECR_Firmware();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809527)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_ECR_SetUpSuggested();

		/// <summary>
		/// Omitting ShowLoggingMessages passes true. On COM interfaces a bool crosses as
		/// VARIANT_BOOL by default.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809528)]
		void ECR_Reset([Optional][DefaultParameterValue(true)][In] bool ShowLoggingMessages);

		/// <summary>
		/// The VARIANT_BOOL result is converted to a managed bool: 0 becomes false and any other
		/// value becomes true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809529)]
		bool register([In][MarshalAs(UnmanagedType.BStr)] string Serial);

		/// <summary>
		/// The Kabel setters follow the SaremaXonXoff pattern but cover four tenders and fifteen
		/// PLU slots, with each setter holding the next DispId in sequence.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809530)]
		void set_ECR_Setup_DIRECT_Details_Kabel_Tender1([In][MarshalAs(UnmanagedType.BStr)] string Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809531)]
		void set_ECR_Setup_DIRECT_Details_Kabel_Tender2([In][MarshalAs(UnmanagedType.BStr)] string Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809532)]
		void set_ECR_Setup_DIRECT_Details_Kabel_Tender3([In][MarshalAs(UnmanagedType.BStr)] string Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809533)]
		void set_ECR_Setup_DIRECT_Details_Kabel_Tender4([In][MarshalAs(UnmanagedType.BStr)] string Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809534)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_1([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809535)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_2([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809536)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_3([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809537)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_4([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809538)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_5([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809539)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_6([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809540)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_7([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809541)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_8([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809542)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_9([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809543)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_10([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809544)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_11([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809545)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_12([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809546)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_13([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809547)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_14([In] float Value);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809548)]
		void set_ECR_Setup_DIRECT_Details_Kabel_PLU_15([In] float Value);
	}
	/// <summary>
	/// A separate dual interface with its own IID that holds only the picture lookup. Its single
	/// method takes the first vtable slot after IDispatch's members, so adding methods before it
	/// would break the binding.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[Guid("05888FD9-E579-4350-A126-977A3059BB7B")]
	[ComImport]
	public interface _Pictures
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809346)]
		[return: MarshalAs(UnmanagedType.Interface)]
		stdole.StdPicture get_Picture([In] ECRPictureModels ECR);
	}

	/// <summary>
	/// InterfaceIsIDispatch makes __Main dispatch-only, so calls go through IDispatch::Invoke by
	/// DispId. Here the DispIds 1 to 7, not member order, are what must match the native
	/// definition.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
	[Guid("D4F28C39-E20C-4F17-ABE2-47D17749E3B3")]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface __Main
	{
		/// <summary>
		/// PreserveSig tells the runtime not to apply its HRESULT-to-exception signature rewrite to
		/// these methods.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		void Errors([In][MarshalAs(UnmanagedType.BStr)] string Message);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void Printing([In][MarshalAs(UnmanagedType.BStr)] string Message);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void LicenseMessage([In][MarshalAs(UnmanagedType.BStr)] string Message);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		void Message([In][MarshalAs(UnmanagedType.BStr)] string Message);
		/// <summary>
		/// GrandTotal and Change carry money as CURRENCY, like Print_Bill_Payment, so the decimal
		/// received has at most four fractional digits.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(5)]
		void GrandTotal([In][MarshalAs(UnmanagedType.Currency)] decimal Money);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		void Change([In][MarshalAs(UnmanagedType.Currency)] decimal Money);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(7)]
		void SetUp([In][MarshalAs(UnmanagedType.BStr)] string Information);
	}

	/// <summary>
	/// ComVisible(false) keeps these delegates out of any type library exported from this assembly.
	/// Each delegate has the same parameters and marshaling as the __Main method of the matching
	/// name; this one matches Change(decimal Money).
	/// </summary>
	[ComVisible(false)]
	public delegate void __Main_ChangeEventHandler([MarshalAs(UnmanagedType.Currency)][In] decimal Money);

	[ComVisible(false)]
	public delegate void __Main_ErrorsEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Message);

	[ComVisible(false)]
	public delegate void __Main_GrandTotalEventHandler([MarshalAs(UnmanagedType.Currency)][In] decimal Money);

	[ComVisible(false)]
	public delegate void __Main_LicenseMessageEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Message);

	[ComVisible(false)]
	public delegate void __Main_MessageEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Message);

	[ComVisible(false)]
	public delegate void __Main_PrintingEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Message);

	/// <summary>
	/// The parameter is named Information, matching __Main.SetUp, rather than Message as in the
	/// other string notifications.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Main_SetUpEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Information);
}
