/*
 * Declares a managed class that stands in for a COM coclass. Creating it with new asks COM to
 * create the object registered under the Guid below. Every call on an instance is forwarded by the
 * runtime to that COM object, and no member runs managed code of its own. The getters return
 * report values held by the component: index, count, application code, card, expiry, issuer, item,
 * record, amount, transaction number and transaction type. Nine add_/remove_ pairs relay the
 * component's Resize, Click, DblClick, key and mouse events to managed handlers.
 */
namespace GalriTo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ComImport with the Guid makes new AuthReportClass() create the COM object with that class
    /// identifier. ClassInterfaceType.None generates no extra class interface, so callers reach
    /// members through _AuthReport, AuthReport or the event interface. ComSourceInterfaces names
    /// __AuthReport as the outgoing event interface, and the double null ends that list.
    /// </summary>
    [ComImport, Guid("56e4a7d4-d29c-47a9-9dea-6b1bed8c8ea7"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("GalriTo.__AuthReport\0\0")]
    public class AuthReportClass : _AuthReport, AuthReport, __AuthReport_Event
    {
        /// <summary>
        /// Because the method is extern with InternalCall and MethodCodeType.Runtime, it has no
        /// managed body and the runtime performs the COM call. DispId is the dispatch id used for
        /// late-bound calls, so it has to match the component's type library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030003)]
        public virtual extern int GetIndex();
        /// <summary>
        /// The count comes back as a 16-bit short, so this signature cannot carry a value above
        /// 32767.
        /// </summary>
        [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short GetReportCount();
        /// <summary>
        /// MarshalAs BStr turns the COM BSTR result into a managed string. Every getter below that
        /// carries this attribute is converted the same way.
        /// </summary>
        [DispId(0x6003000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportAppCode();
        [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportCard();
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportExpDate();
        [DispId(0x60030008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportIssuer();
        [DispId(0x60030007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportItem();
        /// <summary>
        /// Record is marshaled in both directions, so the component may overwrite the caller's
        /// variable. Callers should read Record again after the call as well as reading the short
        /// result.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short GetReportRecord([In, Out] ref short Record);
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportAmount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000c)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportTransNumber();
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReportTransType();
        /// <summary>
        /// The add_/remove_ pairs of __AuthReport_Event. The runtime hands each call to
        /// __AuthReport_EventProvider; like the members above, none has a managed body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_Resize(__AuthReport_ResizeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_Resize(__AuthReport_ResizeEventHandler handler);
        /// <summary>
        /// Click, DblClick, the three key events and the three mouse events follow the Resize
        /// pattern, each with its own delegate type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_Click(__AuthReport_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_Click(__AuthReport_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_DblClick(__AuthReport_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_DblClick(__AuthReport_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyDown(__AuthReport_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyDown(__AuthReport_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyPress(__AuthReport_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyPress(__AuthReport_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyUp(__AuthReport_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyUp(__AuthReport_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseDown(__AuthReport_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseDown(__AuthReport_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseMove(__AuthReport_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseMove(__AuthReport_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseUp(__AuthReport_MouseUpEventHandler handler);
        /// <summary>
        /// MouseUp is the last of the nine event pairs; a remove_ call takes the same delegate type
        /// as its matching add_.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseUp(__AuthReport_MouseUpEventHandler handler);
    }
}
