/*
 * Receives the nine event calls declared by __AuthReport and forwards each one to its matching
 * public delegate field, so callers attach handlers simply by assigning those fields. Each handler
 * method checks its own field and does nothing when that field is null, so an event with no
 * subscriber is dropped silently. The internal constructor starts every delegate unset and the
 * cookie at zero, so nothing is forwarded until code in the same assembly assigns the fields.
 */
namespace GalriTo
{
    using System.Runtime.InteropServices;


    /// <summary>
    /// ClassInterfaceType.None stops COM from generating a class interface, so COM callers reach
    /// the object only through the __AuthReport interface it implements; FHidden marks the type as
    /// hidden in the type library.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class __AuthReport_SinkHelper : __AuthReport
    {
        public void Resize()
        {
            if (this.m_ResizeDelegate != null)
            {
                this.m_ResizeDelegate();
                return;
            }
        }

        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
                return;
            }
        }

        public void DblClick()
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate();
                return;
            }
        }

        /// <summary>
        /// The key arguments are passed by ref into the delegate, so a handler that changes keyCode
        /// or shift changes the values the event source sees once the call returns.
        /// </summary>
        public void KeyDown(ref short keyCode, ref short shift)
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(ref keyCode, ref shift);
                return;
            }
        }

        public void KeyPress(ref short keyAscii)
        {
            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate(ref keyAscii);
                return;
            }
        }

        public void KeyUp(ref short keyCode, ref short shift)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(ref keyCode, ref shift);
                return;
            }
        }

        /// <summary>
        /// This uses the same by-ref forwarding as the key events, so the handler can rewrite
        /// button, shift and the x and y coordinates for the caller.
        /// </summary>
        public void MouseDown(ref short button, ref short shift, ref float x, ref float y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(ref button, ref shift, ref x, ref y);
                return;
            }
        }

        public void MouseMove(ref short button, ref short shift, ref float x, ref float y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(ref button, ref shift, ref x, ref y);
                return;
            }
        }

        public void MouseUp(ref short button, ref short shift, ref float x, ref float y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(ref button, ref shift, ref x, ref y);
                return;
            }
        }

        internal __AuthReport_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ResizeDelegate = null;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseUpDelegate = null;
        }

        /// <summary>
        /// The constructor sets this to zero, and nothing else in this class reads or writes it.
        /// </summary>
        public int m_dwCookie;
        public __AuthReport_ResizeEventHandler m_ResizeDelegate;
        public __AuthReport_ClickEventHandler m_ClickDelegate;
        public __AuthReport_DblClickEventHandler m_DblClickDelegate;
        public __AuthReport_KeyDownEventHandler m_KeyDownDelegate;
        public __AuthReport_KeyPressEventHandler m_KeyPressDelegate;
        public __AuthReport_KeyUpEventHandler m_KeyUpDelegate;
        public __AuthReport_MouseDownEventHandler m_MouseDownDelegate;
        public __AuthReport_MouseMoveEventHandler m_MouseMoveDelegate;
        public __AuthReport_MouseUpEventHandler m_MouseUpDelegate;
    }
}
