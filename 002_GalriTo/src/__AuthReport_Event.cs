/*
 * Gives the report control its subscription methods. AuthReport inherits this interface, and the
 * provider named in ComEventInterface keeps a list of __AuthReport_SinkHelper objects on the
 * control's connection point. Each helper forwards a fired event to the delegate it stores, or
 * drops the event when no delegate is stored.
 */
namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each event is an add_/remove_ pair matching C# event accessors. The runtime hands each call
    /// to __AuthReport_EventProvider, which advises a sink on the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(__AuthReport), typeof(__AuthReport_EventProvider))]
    public interface __AuthReport_Event
    {
        void add_Resize(__AuthReport_ResizeEventHandler handler);

        void remove_Resize(__AuthReport_ResizeEventHandler handler);

        void add_Click(__AuthReport_ClickEventHandler handler);

        void remove_Click(__AuthReport_ClickEventHandler handler);

        void add_DblClick(__AuthReport_DblClickEventHandler handler);

        void remove_DblClick(__AuthReport_DblClickEventHandler handler);

        /// <summary>
        /// KeyDown and KeyUp handlers take keyCode and shift as ref shorts, and KeyPress handlers
        /// take only keyAscii, matching the signatures through which the sink helper forwards each
        /// event.
        /// </summary>
        void add_KeyDown(__AuthReport_KeyDownEventHandler handler);

        void remove_KeyDown(__AuthReport_KeyDownEventHandler handler);

        void add_KeyPress(__AuthReport_KeyPressEventHandler handler);

        void remove_KeyPress(__AuthReport_KeyPressEventHandler handler);

        void add_KeyUp(__AuthReport_KeyUpEventHandler handler);

        void remove_KeyUp(__AuthReport_KeyUpEventHandler handler);

        void add_MouseDown(__AuthReport_MouseDownEventHandler handler);

        void remove_MouseDown(__AuthReport_MouseDownEventHandler handler);

        void add_MouseMove(__AuthReport_MouseMoveEventHandler handler);

        void remove_MouseMove(__AuthReport_MouseMoveEventHandler handler);

        void add_MouseUp(__AuthReport_MouseUpEventHandler handler);

        void remove_MouseUp(__AuthReport_MouseUpEventHandler handler);
    }
}
