namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each event is an add_/remove_ pair matching C# event accessors. The runtime hands each call
    /// to __OffLine_EventProvider, which advises a sink on the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(__OffLine), typeof(__OffLine_EventProvider))]
    public interface __OffLine_Event
    {
        void add_Resize(__OffLine_ResizeEventHandler handler);

        /// <summary>
        /// Removing a handler that was never added changes nothing and does not throw, as the tests
        /// show for remove_Click.
        /// </summary>
        void remove_Resize(__OffLine_ResizeEventHandler handler);

        void add_Click(__OffLine_ClickEventHandler handler);

        void remove_Click(__OffLine_ClickEventHandler handler);

        void add_DblClick(__OffLine_DblClickEventHandler handler);

        void remove_DblClick(__OffLine_DblClickEventHandler handler);

        void add_KeyDown(__OffLine_KeyDownEventHandler handler);

        void remove_KeyDown(__OffLine_KeyDownEventHandler handler);

        void add_KeyPress(__OffLine_KeyPressEventHandler handler);

        void remove_KeyPress(__OffLine_KeyPressEventHandler handler);

        void add_KeyUp(__OffLine_KeyUpEventHandler handler);

        void remove_KeyUp(__OffLine_KeyUpEventHandler handler);

        void add_MouseDown(__OffLine_MouseDownEventHandler handler);

        void remove_MouseDown(__OffLine_MouseDownEventHandler handler);

        void add_MouseMove(__OffLine_MouseMoveEventHandler handler);

        void remove_MouseMove(__OffLine_MouseMoveEventHandler handler);

        void add_MouseUp(__OffLine_MouseUpEventHandler handler);

        void remove_MouseUp(__OffLine_MouseUpEventHandler handler);
    }
}
