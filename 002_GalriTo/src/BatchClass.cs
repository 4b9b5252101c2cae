/*
 * Declares a managed class that stands in for a COM coclass; new BatchClass() makes COM create the
 * object registered under the Guid below. The runtime forwards every call to that object, and no
 * member has a managed body. The members clear the component, delete user files and refresh it.
 * Send takes a FileType by reference. The getters return batch, settlement, merchant, error and
 * status values, the XML request and response, and system information selected by a short index.
 * Results arrive in three COM shapes: BSTR strings, VARIANT objects and VARIANT_BOOL flags. Nine
 * add_/remove_ pairs relay the component's Resize, Click, DblClick, key and mouse events.
 */
namespace GalriTo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport and the Guid bind this class to the COM class identifier. ClassInterfaceType.None
    /// generates no class interface of its own. ComSourceInterfaces names __Batch as the event
    /// source, and the double null ends the list.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("GalriTo.__Batch\0\0"), ClassInterface(ClassInterfaceType.None), ComImport, Guid("a46246f8-f53f-4849-afb4-96e69aaf54cc")]
    public class BatchClass : _Batch, Batch, __Batch_Event
    {
        /// <summary>
        /// The call is extern and runtime-implemented, so clearing happens entirely inside the
        /// component. The DispId must match the type library for late-bound callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030046)]
        public virtual extern void Clear();
        /// <summary>
        /// UnmanagedType.Struct marshals the result as a VARIANT, so the caller gets an object
        /// whose runtime type depends on what the component stored. An empty VARIANT arrives as
        /// null.
        /// </summary>
        [DispId(0x6003003f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object DeleteUserFiles();
        /// <summary>
        /// Optional lets COM callers leave Record out, and no default value is declared here,
        /// unlike Send's parameter. The bool result is marshaled from a COM VARIANT_BOOL.
        /// </summary>
        [DispId(0x6003003b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool GetAccepted([Optional, Out, In] ref short Record);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003002f)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetBalance();
        [DispId(0x6003002d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetBatches();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030032)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetBatchNumber();
        [DispId(0x60030034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetErrorDesc();
        /// <summary>
        /// The error code is an int, while its text comes separately as a BSTR from GetErrorDesc.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030035)]
        public virtual extern int GetErrorCode();
        [DispId(0x6003004f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetFileExt();
        /// <summary>
        /// The item count comes back as a string, not a number, so arithmetic needs a parse first.
        /// GetRecordCount and GetBalance return strings in the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003002c)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetItemCount();
        [DispId(0x6003004d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetMerchantInfo();
        [DispId(0x60030037), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetMerchantNumber();
        [DispId(0x60030038), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetProcessor();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030031)]
        public virtual extern bool GetProcessed();
        [DispId(0x60030039), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetRecordCount();
        [DispId(0x60030033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetResult();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003002e)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetRespCode();
        /// <summary>
        /// Unlike GetBalance, the settle amount is a VARIANT object, so callers must inspect its
        /// runtime type before converting it.
        /// </summary>
        [DispId(0x6003003d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetSettleAmount();
        [DispId(0x6003003c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetSettleNumber();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030030)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetStatus();
        /// <summary>
        /// Index is marshaled in both directions, so the component can change the caller's
        /// variable. The information itself comes back as a VARIANT object.
        /// </summary>
        [DispId(0x6003004a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetSystemInfo([Out, In] ref short Index);
        /// <summary>
        /// The result is a 16-bit short, so it cannot exceed 32767.
        /// </summary>
        [DispId(0x6003004b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short GetNumberIndexs();
        /// <summary>
        /// The termination status is a VARIANT rather than a string or bool; check its type before
        /// use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003a)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetTerminationstatus();
        [DispId(0x60030036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetXMLRequest();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003e)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetXMLResponse();
        /// <summary>
        /// The result is a VARIANT_BOOL marshaled to a managed bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030041)]
        public virtual extern bool PccSysExists();
        /// <summary>
        /// FileType is optional and declares TTYPE_INP as its default. Because it is passed by
        /// reference, the component may write a different FileType back to the caller. The send
        /// result is a VARIANT object.
        /// </summary>
        [DispId(0x60030049), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Send([Optional, Out, In, DefaultParameterValue(FileType.TTYPE_INP)] ref FileType FileType);
        /// <summary>
        /// Refresh returns nothing, so its effect shows only through later calls on this object.
        /// </summary>
        [DispId(0x6003002b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Refresh();
        /// <summary>
        /// The add_/remove_ pairs of __Batch_Event. The runtime hands each call to
        /// __Batch_EventProvider; like the members above, none has a managed body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_Resize(__Batch_ResizeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_Resize(__Batch_ResizeEventHandler handler);
        /// <summary>
        /// Click, DblClick, the three key events and the three mouse events repeat the Resize
        /// pattern, each with its own __Batch delegate type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_Click(__Batch_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_Click(__Batch_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_DblClick(__Batch_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_DblClick(__Batch_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyDown(__Batch_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyDown(__Batch_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyPress(__Batch_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyPress(__Batch_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyUp(__Batch_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyUp(__Batch_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseDown(__Batch_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseDown(__Batch_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseMove(__Batch_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseMove(__Batch_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseUp(__Batch_MouseUpEventHandler handler);
        /// <summary>
        /// MouseUp closes the nine event pairs; each remove_ takes the same delegate type as the
        /// add_ it undoes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseUp(__Batch_MouseUpEventHandler handler);
    }
}
