namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each event is an add_/remove_ pair matching C# event accessors. The runtime hands each call
    /// to __Debit_EventProvider, which advises a sink on the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(__Debit), typeof(__Debit_EventProvider))]
    public interface __Debit_Event
    {
        void add_Click(__Debit_ClickEventHandler handler);

        void remove_Click(__Debit_ClickEventHandler handler);

        void add_DblClick(__Debit_DblClickEventHandler handler);

        void remove_DblClick(__Debit_DblClickEventHandler handler);

        void add_KeyDown(__Debit_KeyDownEventHandler handler);

        void remove_KeyDown(__Debit_KeyDownEventHandler handler);

        void add_KeyPress(__Debit_KeyPressEventHandler handler);

        void remove_KeyPress(__Debit_KeyPressEventHandler handler);

        void add_KeyUp(__Debit_KeyUpEventHandler handler);

        void remove_KeyUp(__Debit_KeyUpEventHandler handler);

        void add_MouseDown(__Debit_MouseDownEventHandler handler);

        void remove_MouseDown(__Debit_MouseDownEventHandler handler);

        void add_MouseMove(__Debit_MouseMoveEventHandler handler);

        void remove_MouseMove(__Debit_MouseMoveEventHandler handler);

        void add_MouseUp(__Debit_MouseUpEventHandler handler);

        void remove_MouseUp(__Debit_MouseUpEventHandler handler);
    }
}
