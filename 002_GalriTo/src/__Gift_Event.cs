/*
 * Declares the subscribe and unsubscribe pairs for nine control events. The attribute binds the
 * interface to the __Gift source interface and to __Gift_EventProvider, which does the connection
 * work.
 */
namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each event is an add_/remove_ pair matching C# event accessors. The runtime hands each call
    /// to __Gift_EventProvider, which advises a sink on the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(__Gift), typeof(__Gift_EventProvider))]
    public interface __Gift_Event
    {
        /// <summary>
        /// Each add creates a separate subscription, so adding a handler twice makes it run twice
        /// until it is removed twice.
        /// </summary>
        void add_Resize(__Gift_ResizeEventHandler handler);

        /// <summary>
        /// Removing a handler that was never added does nothing and raises no error.
        /// </summary>
        void remove_Resize(__Gift_ResizeEventHandler handler);

        void add_Click(__Gift_ClickEventHandler handler);

        void remove_Click(__Gift_ClickEventHandler handler);

        void add_DblClick(__Gift_DblClickEventHandler handler);

        void remove_DblClick(__Gift_DblClickEventHandler handler);

        void add_KeyDown(__Gift_KeyDownEventHandler handler);

        void remove_KeyDown(__Gift_KeyDownEventHandler handler);

        void add_KeyPress(__Gift_KeyPressEventHandler handler);

        void remove_KeyPress(__Gift_KeyPressEventHandler handler);

        void add_KeyUp(__Gift_KeyUpEventHandler handler);

        void remove_KeyUp(__Gift_KeyUpEventHandler handler);

        void add_MouseDown(__Gift_MouseDownEventHandler handler);

        void remove_MouseDown(__Gift_MouseDownEventHandler handler);

        void add_MouseMove(__Gift_MouseMoveEventHandler handler);

        void remove_MouseMove(__Gift_MouseMoveEventHandler handler);

        void add_MouseUp(__Gift_MouseUpEventHandler handler);

        void remove_MouseUp(__Gift_MouseUpEventHandler handler);
    }
}
