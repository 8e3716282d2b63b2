/*
 * Declares the managed view of a COM library named PELBEDOR so .NET code can call into it. The
 * library offers an interface whose members set ECR setup values, print a bill in one call or
 * piece by piece, show messages, open drawers and read back identifying strings. It also offers a
 * creatable picture class, three record structs and a display-selector enum. Every method body
 * lives in the COM server: the runtime turns each call into a COM call, marshals strings as BSTR
 * and money as CURRENCY, and converts a failing HRESULT into an exception. Member order, DispIds,
 * GUIDs and field layouts must match the registered type library, so none of them may be reordered
 * or renumbered.
 */
namespace PELBEDOR {
    /// <summary>
    /// ComImport means there is no managed implementation. An instance is obtained only by casting
    /// a COM object, and that cast succeeds only if the object answers QueryInterface for this
    /// Guid. With no InterfaceType attribute the interface is treated as dual: early-bound calls
    /// use the vtable slot given by declaration order, while late-bound callers use the DispIds.
    /// FHidden only hides the interface from type library browsers.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("B0088551-9A10-48D0-9AA8-94EE48EE8AC0")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface Main___v0 {
        
        /// <summary>
        /// Exposed as a plain method, not a property, so callers invoke get_ECRSetup() directly.
        /// InternalCall means the runtime dispatches it to the COM object rather than to any
        /// managed code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809491)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PELBEDOR.ECRSetUp get_ECRSetup();
        
        /// <summary>
        /// The marshaler copies the BSTR the server returns into a managed string and then releases
        /// it, so callers own only the managed copy. A null BSTR arrives as null.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809492)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get_Version();
        
        /// <summary>
        /// The parameter is ref with both In and Out, so the caller's value is sent to the server
        /// and whatever the server writes back replaces the caller's variable. The argument must
        /// therefore be a writable local, field or array element.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809493)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref PELBEDOR.ECRSetUp ECRInfo);
        
        /// <summary>
        /// This setter and the next four each change one COM setting through its own enum, instead
        /// of passing a whole ECRSetUp through set_ECR_Setup. The marshaler passes an enum value
        /// through without a range check, so an out-of-range value is left for the server to accept
        /// or reject.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809494)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_COM_DataBits([System.Runtime.InteropServices.In()] PELBEDOR.ComDataBits COM_DataBits);
        
        [System.Runtime.InteropServices.DispId(1610809495)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_COM_Parity([System.Runtime.InteropServices.In()] PELBEDOR.ComParity COM_Parity);
        
        [System.Runtime.InteropServices.DispId(1610809496)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_COM_Port([System.Runtime.InteropServices.In()] PELBEDOR.COMPort COM_Port);
        
        [System.Runtime.InteropServices.DispId(1610809497)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_COM_Speed([System.Runtime.InteropServices.In()] PELBEDOR.ComSpeed COM_Speed);
        
        [System.Runtime.InteropServices.DispId(1610809498)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_COM_StopBits([System.Runtime.InteropServices.In()] PELBEDOR.ComStopBits COM_StopBits);
        
        /// <summary>
        /// Takes the ECRType enum by value. Only the In direction is declared, so the server cannot
        /// hand a changed value back to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809499)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_ECR([System.Runtime.InteropServices.In()] PELBEDOR.ECRType ECR);
        
        /// <summary>
        /// The ten SaremaXonXoff PLU setters each take a 32-bit float, which holds about seven
        /// significant digits. A value such as 0.1 therefore reaches the server as the nearest
        /// float, about 0.100000001490116, rather than exactly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809500)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_1([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809501)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_2([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809502)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_3([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809503)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_4([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809504)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_5([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809505)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_6([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809506)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_7([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809507)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_8([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809508)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_9([System.Runtime.InteropServices.In()] float Value);
        
        /// <summary>
        /// Last of the ten SaremaXonXoff PLU setters. The Kabel group further down runs to PLU_15,
        /// so the two groups do not line up index for index beyond ten.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809509)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_PLU_10([System.Runtime.InteropServices.In()] float Value);
        
        /// <summary>
        /// Tender strings go out as BSTR. A null string is passed as a null BSTR and an empty
        /// string as a zero-length BSTR, so the server receives these as two different values.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809510)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender1([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        [System.Runtime.InteropServices.DispId(1610809511)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender2([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        [System.Runtime.InteropServices.DispId(1610809512)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_SaremaXonXoff_Tender3([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// Where takes a WhichDisplay value. Both is 3, so building it from Operator (0) and
        /// Customer (1) with bitwise OR gives 1, which is Customer, not Both.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809514)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ShowMessage([System.Runtime.InteropServices.In()] PELBEDOR.WhichDisplay Where, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string MessageToShow);
        
        /// <summary>
        /// This slot is separate from PicturesClass.get_Picture even though both take an
        /// ECRPictureModels value. The returned StdPicture is a COM interface pointer wrapped in a
        /// runtime callable wrapper, which keeps the server object alive until the wrapper is
        /// released or collected.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809515)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        stdole.StdPicture get_Picture([System.Runtime.InteropServices.In()] PELBEDOR.ECRPictureModels ECR);
        
        /// <summary>
        /// Sends the whole Bill to the server and lets the server write it back, then returns a
        /// BSTR. That string is the method's retval: without PreserveSig, a failing HRESULT becomes
        /// an exception instead of a return value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809516)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string Print_Bill([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref PELBEDOR.Bill Bill_ToPrint);
        
        /// <summary>
        /// Takes no arguments and returns a BSTR, so any data it works on must already be held by
        /// the server object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809517)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string Print_Bill_Legacy();
        
        /// <summary>
        /// Print_Bill_Open, Print_Bill_Item, Print_Bill_Payment and Print_Bill_Close pass no
        /// argument that ties one call to the next. Anything that links them is kept inside the COM
        /// server, not in managed code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809518)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Print_Bill_Open();
        
        [System.Runtime.InteropServices.DispId(1610809519)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Print_Bill_Close();
        
        /// <summary>
        /// Payed travels as COM CURRENCY, a 64-bit integer scaled by 10,000. Only four decimal
        /// places survive and the range is about plus or minus 922 trillion; for example, 19.99 is
        /// sent as the integer 199900.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809520)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Print_Bill_Payment([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Currency)] decimal Payed, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PaymentType);
        
        /// <summary>
        /// SubTotal uses the same CURRENCY encoding as Payed. Discount and TAX are 32-bit floats
        /// and Quantity is a 32-bit int, so a fractional quantity, or one above 2,147,483,647,
        /// cannot be expressed here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809521)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Print_Bill_Item([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ItemCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description_1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description_2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Currency)] decimal SubTotal, [System.Runtime.InteropServices.In()] float Discount, [System.Runtime.InteropServices.In()] float TAX, [System.Runtime.InteropServices.In()] int Quantity);
        
        [System.Runtime.InteropServices.DispId(1610809523)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ECR_Close();
        
        /// <summary>
        /// Optional plus DefaultParameterValue let C# callers write Open_Drawer() and have
        /// Drawers.Drawer1 supplied at the call site. The default is baked into each caller when it
        /// compiles, so changing it here does not affect callers that are already built.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809524)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Open_Drawer([System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(PELBEDOR.Drawers.Drawer1)] [System.Runtime.InteropServices.In()] PELBEDOR.Drawers Drawer);

        /// <summary>
        /// This and the following get_ECR_ methods are plain methods rather than properties. Each
        /// call makes a COM round trip and returns a fresh managed copy of the server's BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809525)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get_ECR_SerialNumber();
        
        [System.Runtime.InteropServices.DispId(1610809526)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get_ECR_Firmware();
        
        [System.Runtime.InteropServices.DispId(1610809527)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get_ECR_SetUpSuggested();
        
        /// <summary>
        /// When the argument is omitted in C#, ShowLoggingMessages defaults to true. A bool on a
        /// COM interface method is marshaled as VARIANT_BOOL by default, so true crosses as -1 and
        /// false as 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809528)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ECR_Reset([System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] [System.Runtime.InteropServices.In()] bool ShowLoggingMessages);

        /// <summary>
        /// The bool result is also converted from VARIANT_BOOL, so any nonzero value from the
        /// server reads as true. A failing HRESULT throws rather than returning false.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809529)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool register([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Serial);
        
        /// <summary>
        /// The Kabel group has four tender setters against SaremaXonXoff's three, and each has its
        /// own DispId. A caller targeting one group cannot reuse the other group's member names.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809530)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_Tender1([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        [System.Runtime.InteropServices.DispId(1610809531)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_Tender2([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        [System.Runtime.InteropServices.DispId(1610809532)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_Tender3([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        [System.Runtime.InteropServices.DispId(1610809533)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_Tender4([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// The Kabel PLU setters run from PLU_1 to PLU_15, five more than the SaremaXonXoff group.
        /// Each takes the same 32-bit float as those setters.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809534)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_1([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809535)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_2([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809536)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_3([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809537)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_4([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809538)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_5([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809539)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_6([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809540)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_7([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809541)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_8([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809542)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_9([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809543)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_10([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809544)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_11([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809545)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_12([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809546)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_13([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809547)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_14([System.Runtime.InteropServices.In()] float Value);
        
        [System.Runtime.InteropServices.DispId(1610809548)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ECR_Setup_DIRECT_Details_Kabel_PLU_15([System.Runtime.InteropServices.In()] float Value);
        
        /// <summary>
        /// This is the only real property on the interface. The property and both accessors share
        /// one DispId, and COM tells a read from a write by invoke kind (property get versus
        /// property put). Every member's position in this interface fixes its vtable slot.
        /// Inserting, removing or reordering any member makes early-bound calls reach the wrong
        /// server method, even though late-bound DispId calls still resolve.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027277)]
        bool Simulate {
            [System.Runtime.InteropServices.DispId(1745027277)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispId(1745027277)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
    }
    
    /// <summary>
    /// Because the class is ComImport, new PicturesClass() asks COM to create the object registered
    /// under this Guid, and throws a COMException if no such class is registered.
    /// ClassInterfaceType.None means no extra class interface is produced; the object is reached
    /// through the interfaces it lists.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("8D0BC234-031B-4E86-9280-B88114A3ACBA")]
    public class PicturesClass : _Pictures, PELBEDOR.Pictures {
        
        /// <summary>
        /// Declared extern virtual with no body, so the runtime forwards the call to the COM
        /// object's implementation. The picture comes back as an interface pointer wrapped for
        /// managed use.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809346)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern stdole.StdPicture get_Picture([System.Runtime.InteropServices.In()] PELBEDOR.ECRPictureModels ECR);
    }
    
    /// <summary>
    /// Sequential layout with Pack=4 keeps the fields in declaration order with at most 4-byte
    /// alignment, so the native record sees PLU first and Tenders right after it. That is 40 bytes
    /// of floats followed by three BSTR pointers: 52 bytes in a 32-bit process and 64 in a 64-bit
    /// one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.Guid("C6E64CCF-4907-4241-87F4-209AABE94F17")]
    public struct SaremaXonXoffDetails {
        
        /// <summary>
        /// Embedded by value, not by reference, so copying a SaremaXonXoffDetails copies all ten
        /// floats along with the three string references.
        /// </summary>
        public PELBEDOR.SaremaXonXoffPLU PLU;
        
        public PELBEDOR.SaremaXonXoffTenders Tenders;
    }
    
    /// <summary>
    /// Ten floats of 4 bytes each, with no padding, for 40 bytes in total. PLU1 sits at offset 0
    /// and PLU10 at offset 36.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.Guid("0733C11D-1319-456F-9F45-1F5EA4BED734")]
    public struct SaremaXonXoffPLU {
        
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
    }
    
    /// <summary>
    /// Each field holds a managed string that the marshaler turns into a BSTR when the struct
    /// crosses into COM. Each pointer takes 4 bytes in a 32-bit process and 8 in a 64-bit one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.Guid("1025C690-2716-44D2-B1B6-17C81EEBD9B2")]
    public struct SaremaXonXoffTenders {
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Tender1;
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Tender2;
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Tender3;
    }
    
    /// <summary>
    /// The Guid ties the enum to its type library entry. Values cross COM as 32-bit integers with
    /// no range check, so an int cast to WhichDisplay still reaches the server even if it matches
    /// no member.
    /// </summary>
    [System.Runtime.InteropServices.Guid("EC8FBAB4-BF54-4331-9BAB-54796B830C98")]
    public enum WhichDisplay {
        
        /// <summary>
        /// Operator is 0, which is also default(WhichDisplay), so an uninitialized field or
        /// variable of this type selects Operator.
        /// </summary>
        Operator = 0,
        
        Customer = 1,
        
        /// <summary>
        /// The value 2 has no name, so (WhichDisplay)2 prints as "2" from ToString and matches none
        /// of these members.
        /// </summary>
        Both = 3,
    }
}
