/*
 * Declares four COM dispatch interfaces that all carry the same nine window-style notifications:
 * resize, click, double click, three keyboard callbacks and three mouse callbacks. For each
 * notification there is also one managed delegate whose parameter list copies the matching
 * interface method. The interfaces are imported rather than implemented here: each is identified
 * by its GUID, and its members are reached through IDispatch by the numbers in DispId. So those
 * numbers and the GUIDs decide which call lands where, not the member names or their order.
 * Keyboard and mouse arguments pass by reference in both directions, so a receiver can read and
 * rewrite them.
 */
namespace GalriTo
{
    #pragma warning disable 108
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this GUID binds __AuthReport to an interface declared outside this assembly,
    /// and changing the GUID makes it refer to a different interface. InterfaceIsIDispatch routes
    /// every call through IDispatch.Invoke with the member's DispId instead of a vtable slot.
    /// FNonExtensible marks the dispatch member set as fixed, and FHidden keeps the interface out
    /// of type browsers.
    /// </summary>
    [Guid("EEC1ACD9-7125-4757-A8C0-79FAF3EAE08A")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [ComImport()]
    public interface __AuthReport
    {
        
        /// <summary>
        /// DispIds 1 to 9 happen to follow declaration order, but only the number counts at
        /// dispatch. Swapping the values on Resize (1) and Click (2) would send a click to the
        /// Resize method. Resize, Click and DblClick take no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Resize();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Click();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void DblClick();

        /// <summary>
        /// KeyDown and KeyUp share one shape, a 16-bit key code and a 16-bit shift value. Both are
        /// marked In, Out, so a value the receiver assigns to either is copied back to the caller
        /// when the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyDown([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        /// <summary>
        /// KeyPress carries a single 16-bit character code by reference, so the receiver can also
        /// replace it before the caller reads it back.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyPress([In, Out] ref Int16 KeyAscii);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyUp([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        /// <summary>
        /// The three mouse members pass button and shift as Int16 and the pointer position as
        /// single-precision X and Y, all by reference. A MouseDown dispatched with X = 120.5 and Y
        /// = 40 arrives as those floats, and any reassignment travels back out.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseDown([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseMove([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseUp([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);
    }
    
    /// <summary>
    /// There is one delegate per dispatch member, with the same name stem and an identical
    /// parameter list, so a method written to the interface signature also fits the delegate.
    /// ComVisible(false) keeps these delegate types out of what COM clients see of the assembly.
    /// </summary>
    [ComVisible(false)]
    public delegate void __AuthReport_ResizeEventHandler();

    [ComVisible(false)]
    public delegate void __AuthReport_ClickEventHandler();

    [ComVisible(false)]
    public delegate void __AuthReport_DblClickEventHandler();

    /// <summary>
    /// The ref parameters keep KeyCode and Shift writable from a handler declared with this
    /// delegate. With plain value parameters, assignments inside the handler would stay local.
    /// </summary>
    [ComVisible(false)]
    public delegate void __AuthReport_KeyDownEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    [ComVisible(false)]
    public delegate void __AuthReport_KeyPressEventHandler([In, Out] ref Int16 KeyAscii);

    [ComVisible(false)]
    public delegate void __AuthReport_KeyUpEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    /// <summary>
    /// The mouse delegates keep the four by-reference arguments in the interface's order: Button,
    /// Shift, X, Y. Reordering them would break the match with the members they mirror.
    /// </summary>
    [ComVisible(false)]
    public delegate void __AuthReport_MouseDownEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __AuthReport_MouseMoveEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __AuthReport_MouseUpEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);
    
    /// <summary>
    /// __Batch has the same nine members and DispIds as __AuthReport but its own GUID. In C# the
    /// two are unrelated types, so a __Batch reference is not assignable to __AuthReport even
    /// though the method lists match.
    /// </summary>
    [Guid("F8EB5FBD-4F6B-4329-B785-C54E03A3ECEB")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [ComImport()]
    public interface __Batch
    {
        
        /// <summary>
        /// The dispatch numbers here repeat those of __AuthReport, 1 for Resize through 9 for
        /// MouseUp. Each interface resolves them independently.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Resize();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Click();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void DblClick();

        /// <summary>
        /// The key code and shift are by-reference Int16 values, so changes made by the receiver
        /// return to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyDown([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyPress([In, Out] ref Int16 KeyAscii);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyUp([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        /// <summary>
        /// The button, shift and coordinates pass by reference. X and Y are float, not Int16, so
        /// fractional positions survive the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseDown([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseMove([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseUp([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);
    }
    
    /// <summary>
    /// These delegates mirror the __Batch members one for one and, like the other groups, are
    /// hidden from COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void __Batch_ResizeEventHandler();

    [ComVisible(false)]
    public delegate void __Batch_ClickEventHandler();

    [ComVisible(false)]
    public delegate void __Batch_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void __Batch_KeyDownEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    [ComVisible(false)]
    public delegate void __Batch_KeyPressEventHandler([In, Out] ref Int16 KeyAscii);

    [ComVisible(false)]
    public delegate void __Batch_KeyUpEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    [ComVisible(false)]
    public delegate void __Batch_MouseDownEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __Batch_MouseMoveEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __Batch_MouseUpEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    /// <summary>
    /// __Charge is a third import with the same member layout and hidden, dispatchable,
    /// non-extensible flags. It has a separate GUID, which is its only distinguishing attribute
    /// here.
    /// </summary>
    [Guid("198F7D66-3D81-451E-88A8-3138A3F26A9E")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [ComImport()]
    public interface __Charge
    {

        /// <summary>
        /// Resize keeps DispId 1, and the remaining members count upward to MouseUp at 9. A member
        /// added without a matching DispId in the imported definition would have nothing to bind
        /// to.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Resize();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Click();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void DblClick();

        /// <summary>
        /// KeyDown (4), KeyPress (5) and KeyUp (6) follow the same by-reference Int16 pattern as
        /// the other interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyDown([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyPress([In, Out] ref Int16 KeyAscii);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyUp([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        /// <summary>
        /// MouseDown (7), MouseMove (8) and MouseUp (9) take identical argument lists and differ
        /// only in dispatch number.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseDown([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseMove([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseUp([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);
    }
    
    /// <summary>
    /// These delegates repeat the __Charge signatures, so handlers for this source must keep the
    /// ref parameters.
    /// </summary>
    [ComVisible(false)]
    public delegate void __Charge_ResizeEventHandler();

    [ComVisible(false)]
    public delegate void __Charge_ClickEventHandler();

    [ComVisible(false)]
    public delegate void __Charge_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void __Charge_KeyDownEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    [ComVisible(false)]
    public delegate void __Charge_KeyPressEventHandler([In, Out] ref Int16 KeyAscii);

    [ComVisible(false)]
    public delegate void __Charge_KeyUpEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    [ComVisible(false)]
    public delegate void __Charge_MouseDownEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __Charge_MouseMoveEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __Charge_MouseUpEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    /// <summary>
    /// __Check is the fourth import and completes the set. Its nine members and DispIds match the
    /// others, and only its GUID differs.
    /// </summary>
    [Guid("A2556FEF-97CD-4B27-A8CB-F8A54F23A816")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [ComImport()]
    public interface __Check
    {
        
        /// <summary>
        /// Resize is DispId 1 here as well. Dispatch ignores the name, so renaming the method while
        /// keeping DispId 1 would still receive the same call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Resize();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Click();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void DblClick();

        /// <summary>
        /// The key code and shift arrive by reference, and reassignments flow back out.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyDown([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyPress([In, Out] ref Int16 KeyAscii);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void KeyUp([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

        /// <summary>
        /// The mouse button and shift are Int16, and X and Y are float, all passed In, Out.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseDown([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseMove([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MouseUp([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);
    }
    
    /// <summary>
    /// The __Check delegate group mirrors the interface above, one delegate per member and none
    /// exposed to COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void __Check_ResizeEventHandler();

    [ComVisible(false)]
    public delegate void __Check_ClickEventHandler();

    [ComVisible(false)]
    public delegate void __Check_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void __Check_KeyDownEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    [ComVisible(false)]
    public delegate void __Check_KeyPressEventHandler([In, Out] ref Int16 KeyAscii);

    [ComVisible(false)]
    public delegate void __Check_KeyUpEventHandler([In, Out] ref Int16 KeyCode, [In, Out] ref Int16 Shift);

    [ComVisible(false)]
    public delegate void __Check_MouseDownEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __Check_MouseMoveEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);

    /// <summary>
    /// This is the last delegate. Like the other mouse delegates, it keeps all four arguments by
    /// reference so handler writes to Button, Shift, X or Y are not dropped.
    /// </summary>
    [ComVisible(false)]
    public delegate void __Check_MouseUpEventHandler([In, Out] ref Int16 Button, [In, Out] ref Int16 Shift, [In, Out] ref float X, [In, Out] ref float Y);
}
