/*
 * Implements the __Gift source interface as an event sink with nine methods, one per control
 * event. Each method calls the matching public delegate field if one is set and otherwise does
 * nothing. Key and mouse arguments pass by ref straight into the delegate, so a handler's changes
 * reach the caller's variables. The fields are public so code in the assembly can set a handler
 * and record the connection cookie after building the sink with its internal constructor.
 */
namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Receives the gift-card control's events over COM and forwards each one to the managed delegate
    /// stored for it. ClassInterfaceType.None exposes no generated class interface, so callers
    /// reach it only through __Gift.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class __Gift_SinkHelper : __Gift
    {
        public void Resize()
        {
            // A null field means no handler for this event, so the call returns with no effect and
            // raises no error back to the caller.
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
        /// keyCode and shift are the caller's own variables; in the tests a KeyDown handler that
        /// writes keyCode = 0 turns the fired 65 into 0.
        /// </summary>
        public void KeyDown(ref short keyCode, ref short shift)
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(ref keyCode, ref shift);
                return;
            }
        }

        /// <summary>
        /// keyAscii is by ref as well, so a handler may replace the character before the caller
        /// reads it back.
        /// </summary>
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
        /// All four mouse arguments, coordinates included, pass by ref; a handler that adds 1 to x
        /// moves the caller's 2.5 to 3.5, as the tests check for the same signature.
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

        /// <summary>
        /// The constructor is internal, so only this assembly can create a sink. Every event starts
        /// with no handler, and any event fired before a delegate is assigned is dropped.
        /// </summary>
        internal __Gift_SinkHelper()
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

        public int m_dwCookie;
        public __Gift_ResizeEventHandler m_ResizeDelegate;
        public __Gift_ClickEventHandler m_ClickDelegate;
        public __Gift_DblClickEventHandler m_DblClickDelegate;
        public __Gift_KeyDownEventHandler m_KeyDownDelegate;
        public __Gift_KeyPressEventHandler m_KeyPressDelegate;
        public __Gift_KeyUpEventHandler m_KeyUpDelegate;
        public __Gift_MouseDownEventHandler m_MouseDownDelegate;
        public __Gift_MouseMoveEventHandler m_MouseMoveDelegate;
        public __Gift_MouseUpEventHandler m_MouseUpDelegate;
    }
}
