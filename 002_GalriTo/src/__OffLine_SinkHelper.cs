/*
 * Forwards events to delegates: each interface method checks its own public delegate field and, if
 * one is set, invokes it with the same arguments, and otherwise does nothing. Code in the same
 * assembly creates the helper, assigns whichever delegates it needs, and can clear a field to stop
 * that event reaching its handler. The fields are not locked, so the assigning code controls when
 * a handler starts or stops being called.
 */
namespace GalriTo
{
    /// <summary>
    /// ClassInterfaceType.None exposes no generated class interface to COM, only the implemented
    /// interfaces, and FHidden hides the type from type library browsers.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class __OffLine_SinkHelper : GalriTo.__OffLine
    {
        /// <summary>
        /// A null handler field means the matching event is silently dropped.
        /// </summary>
        public GalriTo.__OffLine_ResizeEventHandler m_ResizeDelegate;
        
        public GalriTo.__OffLine_ClickEventHandler m_ClickDelegate;
        
        public GalriTo.__OffLine_DblClickEventHandler m_DblClickDelegate;
        
        public GalriTo.__OffLine_KeyDownEventHandler m_KeyDownDelegate;
        
        public GalriTo.__OffLine_KeyPressEventHandler m_KeyPressDelegate;
        
        public GalriTo.__OffLine_KeyUpEventHandler m_KeyUpDelegate;
        
        public GalriTo.__OffLine_MouseDownEventHandler m_MouseDownDelegate;
        
        public GalriTo.__OffLine_MouseMoveEventHandler m_MouseMoveDelegate;
        
        public GalriTo.__OffLine_MouseUpEventHandler m_MouseUpDelegate;
        
        /// <summary>
        /// Set to zero by the constructor and never read or changed in this class.
        /// </summary>
        public int m_dwCookie;
        
        public void Resize()
        {
            if ((this.m_ResizeDelegate != null))
            {
                this.m_ResizeDelegate();
            }
        }
        
        public void Click()
        {
            if ((this.m_ClickDelegate != null))
            {
                this.m_ClickDelegate();
            }
        }
        
        public void DblClick()
        {
            if ((this.m_DblClickDelegate != null))
            {
                this.m_DblClickDelegate();
            }
        }
        
        /// <summary>
        /// Because both values are passed by ref, any change the handler makes to a or b reaches
        /// the original caller's variables.
        /// </summary>
        public void KeyDown(ref short a, ref short b)
        {
            if ((this.m_KeyDownDelegate != null))
            {
                this.m_KeyDownDelegate(ref a, ref b);
            }
        }
        
        public void KeyPress(ref short a)
        {
            if ((this.m_KeyPressDelegate != null))
            {
                this.m_KeyPressDelegate(ref a);
            }
        }
        
        public void KeyUp(ref short a, ref short b)
        {
            if ((this.m_KeyUpDelegate != null))
            {
                this.m_KeyUpDelegate(ref a, ref b);
            }
        }
        
        /// <summary>
        /// The same by-ref passing applies to all four values in the three mouse methods.
        /// </summary>
        public void MouseDown(ref short a, ref short b, ref float c, ref float d)
        {
            if ((this.m_MouseDownDelegate != null))
            {
                this.m_MouseDownDelegate(ref a, ref b, ref c, ref d);
            }
        }
        
        public void MouseMove(ref short a, ref short b, ref float c, ref float d)
        {
            if ((this.m_MouseMoveDelegate != null))
            {
                this.m_MouseMoveDelegate(ref a, ref b, ref c, ref d);
            }
        }
        
        public void MouseUp(ref short a, ref short b, ref float c, ref float d)
        {
            if ((this.m_MouseUpDelegate != null))
            {
                this.m_MouseUpDelegate(ref a, ref b, ref c, ref d);
            }
        }
        
        /// <summary>
        /// Being internal, it can only be constructed inside this assembly, which starts every
        /// handler unset and the cookie at zero.
        /// </summary>
        internal __OffLine_SinkHelper()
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
    }
}
