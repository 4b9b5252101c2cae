/*
 * Gives the batch control its subscription methods. The Batch coclass interface inherits this
 * interface, so a handler added on a Batch object goes through the add_ method here.
 * ComEventInterface pairs the source interface __Batch with the provider type that carries each
 * call on.
 */
namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each event is an add_/remove_ pair matching C# event accessors. The runtime hands each call
    /// to __Batch_EventProvider, which advises a sink on the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(__Batch), typeof(__Batch_EventProvider))]
    public interface __Batch_Event
    {
        /// <summary>
        /// Each of the nine events has one add_/remove_ pair with its own handler type, so a
        /// handler built for Click cannot be passed to add_DblClick.
        /// </summary>
        void add_Resize(__Batch_ResizeEventHandler handler);

        void remove_Resize(__Batch_ResizeEventHandler handler);

        void add_Click(__Batch_ClickEventHandler handler);

        void remove_Click(__Batch_ClickEventHandler handler);

        void add_DblClick(__Batch_DblClickEventHandler handler);

        void remove_DblClick(__Batch_DblClickEventHandler handler);

        void add_KeyDown(__Batch_KeyDownEventHandler handler);

        void remove_KeyDown(__Batch_KeyDownEventHandler handler);

        void add_KeyPress(__Batch_KeyPressEventHandler handler);

        void remove_KeyPress(__Batch_KeyPressEventHandler handler);

        void add_KeyUp(__Batch_KeyUpEventHandler handler);

        void remove_KeyUp(__Batch_KeyUpEventHandler handler);

        void add_MouseDown(__Batch_MouseDownEventHandler handler);

        void remove_MouseDown(__Batch_MouseDownEventHandler handler);

        void add_MouseMove(__Batch_MouseMoveEventHandler handler);

        void remove_MouseMove(__Batch_MouseMoveEventHandler handler);

        void add_MouseUp(__Batch_MouseUpEventHandler handler);

        void remove_MouseUp(__Batch_MouseUpEventHandler handler);
    }
}
