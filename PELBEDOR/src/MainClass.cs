/*
 * Gives managed code access to a COM coclass: every method, property and event of MainClass is
 * extern, and the runtime routes each call to the registered COM object, so the class holds no
 * state or logic of its own. Callers configure that object either with a whole ECRSetUp value
 * through get_ECRSetup and set_ECR_Setup or field by field through the set_ECR_Setup_DIRECT_*
 * setters. They then print with Print_Bill or the Print_Bill_Open, Print_Bill_Item,
 * Print_Bill_Payment and Print_Bill_Close calls, and drive the device with Open_Drawer, ECR_Reset
 * and ECR_Close. Results come back as return values, as ref arguments written back after a call,
 * and through seven events raised by the COM source interface.
 */
namespace PELBEDOR
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;
    using System.Security;
    
    
    /// <summary>
    /// ComImport together with the Guid makes `new MainClass()` activate the registered COM class
    /// with that identifier instead of allocating a managed object, and FCanCreate marks it as
    /// creatable. ClassInterfaceType.None means no automatic class interface is generated, so
    /// clients reach the members through the interfaces the class lists. ComSourceInterfaces names
    /// __Main as the outgoing interface that the events below are wired to.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("PELBEDOR.__Main\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CA8EA72E-F736-43FD-B850-F933D46BA3D2")]
    [ComImport]
    public class MainClass : _Main, Main, __Main_Event
    {
        /// <summary>
        /// Each DispId gives the dispatch identifier the COM object uses for that member; changing
        /// one makes the call reach a different member or fail. InternalCall with
        /// MethodCodeType.Runtime means the runtime supplies the body by forwarding the call to the
        /// COM object.
        /// </summary>
        [DispId(1610809491)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ECRSetUp get_ECRSetup();

        /// <summary>
        /// BStr marshalling converts the returned COM BSTR into a managed string, and the runtime
        /// releases the native string after the copy.
        /// </summary>
        [DispId(1610809492)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Version();

        /// <summary>
        /// Because ECRInfo is [In, Out] by ref, the value is marshalled to the component and then
        /// copied back after the call returns, so the caller's variable holds whatever the
        /// component left in it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809493)]
        public virtual extern void set_ECR_Setup([In] [Out] ref ECRSetUp ECRInfo);

        /// <summary>
        /// Each DIRECT_COM setter passes a single enum value, so one serial setting can be changed
        /// without building and sending a whole ECRSetUp.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809494)]
        public virtual extern void set_ECR_Setup_DIRECT_COM_DataBits([In] ComDataBits COM_DataBits);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809495)]
        public virtual extern void set_ECR_Setup_DIRECT_COM_Parity([In] ComParity COM_Parity);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809496)]
        public virtual extern void set_ECR_Setup_DIRECT_COM_Port([In] COMPort COM_Port);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809497)]
        public virtual extern void set_ECR_Setup_DIRECT_COM_Speed([In] ComSpeed COM_Speed);

        [DispId(1610809498)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_COM_StopBits([In] ComStopBits COM_StopBits);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809499)]
        public virtual extern void set_ECR_Setup_ECR([In] ECRType ECR);

        /// <summary>
        /// The PLU setters take single-precision floats, so values such as 0.1 reach the component
        /// only as the nearest float approximation, not as exact decimals.
        /// </summary>
        [DispId(1610809500)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_1([In] float Value);

        [DispId(1610809501)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_2([In] float Value);

        [DispId(1610809502)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_3([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809503)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_4([In] float Value);

        [DispId(1610809504)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_5([In] float Value);

        [DispId(1610809505)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_6([In] float Value);

        [DispId(1610809506)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_7([In] float Value);

        [DispId(1610809507)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_8([In] float Value);

        [DispId(1610809508)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_9([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809509)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_10([In] float Value);

        /// <summary>
        /// The Tender setters pass their string as a BSTR; the marshaller copies it for the
        /// duration of the call, and the managed string is not modified.
        /// </summary>
        [DispId(1610809510)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender1([In] [MarshalAs(UnmanagedType.BStr)] string Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809511)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender2([In] [MarshalAs(UnmanagedType.BStr)] string Value);

        [DispId(1610809512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender3([In] [MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Where selects the target display through the WhichDisplay enum, and MessageToShow is
        /// marshalled as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809514)]
        public virtual extern void ShowMessage([In] WhichDisplay Where, [In] [MarshalAs(UnmanagedType.BStr)] string MessageToShow);

        /// <summary>
        /// The picture comes back as an OLE StdPicture interface pointer wrapped in a runtime
        /// callable wrapper; the ECR argument picks which model's image is returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809515)]
        
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture get_Picture([In] ECRPictureModels ECR);

        /// <summary>
        /// Bill_ToPrint is marshalled both ways like ECRInfo above, so any fields the component
        /// changes while printing are visible to the caller afterwards; the returned BSTR becomes a
        /// managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809516)]
        public virtual extern string Print_Bill([In] [Out] ref Bill Bill_ToPrint);

        /// <summary>
        /// Takes no arguments and only returns a BSTR-converted string, so everything it prints has
        /// to come from state already held by the COM object.
        /// </summary>
        [DispId(1610809517)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Print_Bill_Legacy();

        /// <summary>
        /// Print_Bill_Open, Print_Bill_Item, Print_Bill_Payment and Print_Bill_Close return
        /// nothing, so problems during a step-by-step bill can only surface as exceptions or
        /// through the Errors event.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809518)]
        public virtual extern void Print_Bill_Open();

        [DispId(1610809519)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Print_Bill_Close();

        /// <summary>
        /// Currency marshalling sends Payed as an OLE CURRENCY, a 64-bit integer scaled by 10,000,
        /// so at most four decimal places are kept; for example 12.5 crosses as 125000.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809520)]
        public virtual extern void Print_Bill_Payment([In] [MarshalAs(UnmanagedType.Currency)] decimal Payed, [In] [MarshalAs(UnmanagedType.BStr)] string PaymentType);

        /// <summary>
        /// SubTotal uses the same scaled CURRENCY form as Payed, while Discount and TAX are floats
        /// and Quantity is a 32-bit int, so only SubTotal keeps exact decimal cents.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809521)]
        public virtual extern void Print_Bill_Item([In] [MarshalAs(UnmanagedType.BStr)] string ItemCode, [In] [MarshalAs(UnmanagedType.BStr)] string Description_1, [In] [MarshalAs(UnmanagedType.BStr)] string Description_2, [In] [MarshalAs(UnmanagedType.Currency)] decimal SubTotal, [In] float Discount, [In] float TAX, [In] int Quantity);

        /// <summary>
        /// ECR_Close takes no arguments, so it acts on whatever connection the COM object currently
        /// holds.
        /// </summary>
        [DispId(1610809523)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ECR_Close();

        /// <summary>
        /// The C# default Drawers.Drawer1 is compiled into each caller, so a call without an
        /// argument always sends Drawer1.
        /// </summary>
        [DispId(1610809524)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Open_Drawer([In] Drawers Drawer = Drawers.Drawer1);

        /// <summary>
        /// The serial number, firmware and suggested-setup getters return BSTRs converted to
        /// managed strings and take no input, so they report what the component currently knows.
        /// </summary>
        [DispId(1610809525)]
        
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_ECR_SerialNumber();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809526)]
        public virtual extern string get_ECR_Firmware();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809527)]
        public virtual extern string get_ECR_SetUpSuggested();

        /// <summary>
        /// ShowLoggingMessages defaults to true at the call site, so callers that want a quiet
        /// reset must pass false explicitly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809528)]
        public virtual extern void ECR_Reset([In] bool ShowLoggingMessages = true);

        /// <summary>
        /// Serial is passed as a BSTR; the bool return carries the component's answer with no
        /// MarshalAs override, so default interop conversion applies.
        /// </summary>
        [DispId(1610809529)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool register([In] [MarshalAs(UnmanagedType.BStr)] string Serial);

        /// <summary>
        /// The Kabel Tender setters have four string slots, one more than the SaremaXonXoff
        /// setters, and each sets one value through its own dispatch identifier.
        /// </summary>
        [DispId(1610809530)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_Tender1([In] [MarshalAs(UnmanagedType.BStr)] string Value);

        [DispId(1610809531)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_Tender2([In] [MarshalAs(UnmanagedType.BStr)] string Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809532)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_Tender3([In] [MarshalAs(UnmanagedType.BStr)] string Value);

        [DispId(1610809533)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_Tender4([In] [MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// The Kabel PLU setters run from 1 to 15 as floats, unlike the ten SaremaXonXoff PLU
        /// setters, so each family must be called with its own numbering.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809534)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_1([In] float Value);

        [DispId(1610809535)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_2([In] float Value);

        [DispId(1610809536)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_3([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809537)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_4([In] float Value);

        [DispId(1610809538)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_5([In] float Value);

        [DispId(1610809539)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_6([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809540)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_7([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809541)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_8([In] float Value);

        [DispId(1610809542)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_9([In] float Value);

        [DispId(1610809543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_10([In] float Value);

        [DispId(1610809544)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_11([In] float Value);

        [DispId(1610809545)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_12([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809546)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_13([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809547)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_14([In] float Value);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809548)]
        public virtual extern void set_ECR_Setup_DIRECT_Details_Kabel_PLU_15([In] float Value);

        /// <summary>
        /// Simulate is a COM property whose getter and setter share one DispId; reading or writing
        /// it goes through the COM object each time rather than through a managed field.
        /// </summary>
        [DispId(1745027277)]
        public virtual extern bool Simulate
        {
            [DispId(1745027277)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(1745027277)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Adding a handler to any of these extern events subscribes through the COM event source,
        /// so handlers run when the component raises the matching __Main callback, not from managed
        /// code here.
        /// </summary>
        public virtual extern event __Main_ErrorsEventHandler Errors;

        public virtual extern event __Main_PrintingEventHandler Printing;

        public virtual extern event __Main_LicenseMessageEventHandler LicenseMessage;

        public virtual extern event __Main_MessageEventHandler Message;

        public virtual extern event __Main_GrandTotalEventHandler GrandTotal;

        public virtual extern event __Main_ChangeEventHandler Change;

        /// <summary>
        /// This event shares the name ECRSetUp with the setup type returned by get_ECRSetup; inside
        /// this class the simple name refers to the event, so a reference to the type here must be
        /// qualified.
        /// </summary>
        public virtual extern event __Main_SetUpEventHandler ECRSetUp;
    }
}
