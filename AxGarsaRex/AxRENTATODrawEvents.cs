/*
 * Routes the drawing control's outgoing callbacks into .NET events on the AxRENTATODraw wrapper.
 * AxRENTATODrawEventMulticaster implements GarsaRex._DUCCDrawEvents, so the control calls its
 * methods. Each method builds an argument object, or uses EventArgs.Empty, and hands it to the
 * wrapper's matching RaiseOn method with the wrapper as sender. The delegate types give
 * subscribers one typed signature per event. The argument classes declared here have no members,
 * so they exist only to carry that type.
 */
namespace AxGarsaRex {
    
    /// <summary>
    /// Receives the control's events through its connection point and raises the wrapper's event of
    /// the same name.
    /// </summary>
    public class AxRENTATODrawEventMulticaster : GarsaRex._DUCCDrawEvents {
        
        /// <summary>
        /// The wrapper whose events this object raises. The constructor sets it once, and every
        /// method uses it both as the target of its RaiseOn call and as the sender passed with it,
        /// so handlers see the wrapper, not this multicaster, as the source.
        /// </summary>
        private AxRENTATODraw parent;
        
        /// <summary>
        /// Takes the wrapper without a null check. A null parent is only noticed when the first
        /// callback arrives: each method then dereferences it and throws NullReferenceException
        /// back to the control.
        /// </summary>
        public AxRENTATODrawEventMulticaster(AxRENTATODraw parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Virtual, like every method in this class, so a subclass can override one to filter or
        /// extend a single event while the others keep forwarding unchanged.
        /// </summary>
        public virtual void DoHitTestPort() {
            // A fresh, memberless argument object is made on each call, so nothing can carry over
            // from one firing to the next. All handlers of the same firing share this one
            // instance.
            _DUCCDrawEvents_DoHitTestPortEvent doHitTestPortEvent = new _DUCCDrawEvents_DoHitTestPortEvent();
            this.parent.RaiseOnDoHitTestPort(this.parent, doHitTestPortEvent);
        }
        
        public virtual void DoOnPrepareDC() {
            // No argument class is used for this event. The shared EventArgs.Empty instance is
            // passed instead of allocating one, which fits the EventArgs parameter of the
            // wrapper's raise method.
            this.parent.RaiseOnDoOnPrepareDC(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void DoLButtonDown() {
            _DUCCDrawEvents_DoLButtonDownEvent doLButtonDownEvent = new _DUCCDrawEvents_DoLButtonDownEvent();
            this.parent.RaiseOnDoLButtonDown(this.parent, doLButtonDownEvent);
        }
        
        public virtual void DoLButtonUp() {
            _DUCCDrawEvents_DoLButtonUpEvent doLButtonUpEvent = new _DUCCDrawEvents_DoLButtonUpEvent();
            this.parent.RaiseOnDoLButtonUp(this.parent, doLButtonUpEvent);
        }
        
        public virtual void DoLButtonDblClk() {
            _DUCCDrawEvents_DoLButtonDblClkEvent doLButtonDblClkEvent = new _DUCCDrawEvents_DoLButtonDblClkEvent();
            this.parent.RaiseOnDoLButtonDblClk(this.parent, doLButtonDblClkEvent);
        }
        
        public virtual void DoMouseMove() {
            _DUCCDrawEvents_DoMouseMoveEvent doMouseMoveEvent = new _DUCCDrawEvents_DoMouseMoveEvent();
            this.parent.RaiseOnDoMouseMove(this.parent, doMouseMoveEvent);
        }
        
        public virtual void DoRButtonDblClk() {
            _DUCCDrawEvents_DoRButtonDblClkEvent doRButtonDblClkEvent = new _DUCCDrawEvents_DoRButtonDblClkEvent();
            this.parent.RaiseOnDoRButtonDblClk(this.parent, doRButtonDblClkEvent);
        }
        
        public virtual void DoRButtonDown() {
            _DUCCDrawEvents_DoRButtonDownEvent doRButtonDownEvent = new _DUCCDrawEvents_DoRButtonDownEvent();
            this.parent.RaiseOnDoRButtonDown(this.parent, doRButtonDownEvent);
        }
        
        public virtual void DoRButtonUp() {
            _DUCCDrawEvents_DoRButtonUpEvent doRButtonUpEvent = new _DUCCDrawEvents_DoRButtonUpEvent();
            this.parent.RaiseOnDoRButtonUp(this.parent, doRButtonUpEvent);
        }
        
        public virtual void DoSize() {
            _DUCCDrawEvents_DoSizeEvent doSizeEvent = new _DUCCDrawEvents_DoSizeEvent();
            this.parent.RaiseOnDoSize(this.parent, doSizeEvent);
        }
        
        public virtual void DoContextMenu() {
            _DUCCDrawEvents_DoContextMenuEvent doContextMenuEvent = new _DUCCDrawEvents_DoContextMenuEvent();
            this.parent.RaiseOnDoContextMenu(this.parent, doContextMenuEvent);
        }
        
        public virtual void DoDrawTable() {
            // Like DoOnPrepareDC, this forwards with EventArgs.Empty. The wrapper method it calls
            // carries an Event suffix that the other raise calls here lack, so the two names must
            // be changed together.
            this.parent.RaiseOnDoDrawTableEvent(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void OnContextClickBackground(int x, int y) {
            // The only callback here with parameters. The two ints from the control go to the
            // argument object's constructor unchanged, with no range check or coordinate
            // conversion here, so handlers receive exactly the values the control sent.
            _DUCCDrawEvents_OnContextClickBackgroundEvent onContextClickBackgroundEvent = new _DUCCDrawEvents_OnContextClickBackgroundEvent(x, y);
            this.parent.RaiseOnOnContextClickBackground(this.parent, onContextClickBackgroundEvent);
        }
        
        public virtual void OnContextClickLink() {
            _DUCCDrawEvents_OnContextClickLinkEvent onContextClickLinkEvent = new _DUCCDrawEvents_OnContextClickLinkEvent();
            this.parent.RaiseOnOnContextClickLink(this.parent, onContextClickLinkEvent);
        }
        
        public virtual void OnContextClickShape() {
            _DUCCDrawEvents_OnContextClickShapeEvent onContextClickShapeEvent = new _DUCCDrawEvents_OnContextClickShapeEvent();
            this.parent.RaiseOnOnContextClickShape(this.parent, onContextClickShapeEvent);
        }
        
        public virtual void DoInitShowLabel() {
            _DUCCDrawEvents_DoInitShowLabelEvent doInitShowLabelEvent = new _DUCCDrawEvents_DoInitShowLabelEvent();
            this.parent.RaiseOnDoInitShowLabel(this.parent, doInitShowLabelEvent);
        }
        
        public virtual void DoubleClickOnShape() {
            _DUCCDrawEvents_DoubleClickOnShapeEvent doubleClickOnShapeEvent = new _DUCCDrawEvents_DoubleClickOnShapeEvent();
            this.parent.RaiseOnDoubleClickOnShape(this.parent, doubleClickOnShapeEvent);
        }
        
        public virtual void OnClickOnShape() {
            _DUCCDrawEvents_OnClickOnShapeEvent onClickOnShapeEvent = new _DUCCDrawEvents_OnClickOnShapeEvent();
            this.parent.RaiseOnOnClickOnShape(this.parent, onClickOnShapeEvent);
        }
    }
    
    /// <summary>
    /// Each delegate pairs the sender with one argument class, so a handler is typed to a single
    /// event. The argument classes here do not derive from EventArgs, so a method taking (object,
    /// EventArgs) cannot be attached to these delegates.
    /// </summary>
    public delegate void _DUCCDrawEvents_DoHitTestPortEventHandler(object sender, _DUCCDrawEvents_DoHitTestPortEvent e);
    
    public delegate void _DUCCDrawEvents_DoLButtonDownEventHandler(object sender, _DUCCDrawEvents_DoLButtonDownEvent e);
    
    public delegate void _DUCCDrawEvents_DoLButtonUpEventHandler(object sender, _DUCCDrawEvents_DoLButtonUpEvent e);
    
    public delegate void _DUCCDrawEvents_DoLButtonDblClkEventHandler(object sender, _DUCCDrawEvents_DoLButtonDblClkEvent e);
    
    public delegate void _DUCCDrawEvents_DoMouseMoveEventHandler(object sender, _DUCCDrawEvents_DoMouseMoveEvent e);
    
    public delegate void _DUCCDrawEvents_DoRButtonDblClkEventHandler(object sender, _DUCCDrawEvents_DoRButtonDblClkEvent e);
    
    public delegate void _DUCCDrawEvents_DoRButtonDownEventHandler(object sender, _DUCCDrawEvents_DoRButtonDownEvent e);
    
    public delegate void _DUCCDrawEvents_DoRButtonUpEventHandler(object sender, _DUCCDrawEvents_DoRButtonUpEvent e);
    
    public delegate void _DUCCDrawEvents_DoSizeEventHandler(object sender, _DUCCDrawEvents_DoSizeEvent e);
    
    public delegate void _DUCCDrawEvents_DoContextMenuEventHandler(object sender, _DUCCDrawEvents_DoContextMenuEvent e);
    
    public delegate void _DUCCDrawEvents_OnContextClickBackgroundEventHandler(object sender, _DUCCDrawEvents_OnContextClickBackgroundEvent e);
    
    public delegate void _DUCCDrawEvents_OnContextClickLinkEventHandler(object sender, _DUCCDrawEvents_OnContextClickLinkEvent e);
    
    public delegate void _DUCCDrawEvents_OnContextClickShapeEventHandler(object sender, _DUCCDrawEvents_OnContextClickShapeEvent e);
    
    public delegate void _DUCCDrawEvents_DoInitShowLabelEventHandler(object sender, _DUCCDrawEvents_DoInitShowLabelEvent e);
    
    public delegate void _DUCCDrawEvents_DoubleClickOnShapeEventHandler(object sender, _DUCCDrawEvents_DoubleClickOnShapeEvent e);
    
    public delegate void _DUCCDrawEvents_OnClickOnShapeEventHandler(object sender, _DUCCDrawEvents_OnClickOnShapeEvent e);
    
    /// <summary>
    /// Declared with no fields or constructor, so it carries no data. Its only role is to give this
    /// event a distinct type in its delegate's signature; the classes below follow the same
    /// pattern.
    /// </summary>
    public class _DUCCDrawEvents_DoHitTestPortEvent {
    }
    
    public class _DUCCDrawEvents_DoLButtonDownEvent {
    }
    
    public class _DUCCDrawEvents_DoLButtonUpEvent {
    }
    
    public class _DUCCDrawEvents_DoLButtonDblClkEvent {
    }
    
    public class _DUCCDrawEvents_DoMouseMoveEvent {
    }
    
    public class _DUCCDrawEvents_DoRButtonDblClkEvent {
    }
    
    public class _DUCCDrawEvents_DoRButtonDownEvent {
    }
    
    public class _DUCCDrawEvents_DoRButtonUpEvent {
    }
    
    public class _DUCCDrawEvents_DoSizeEvent {
    }
    
    public class _DUCCDrawEvents_DoContextMenuEvent {
    }
    
    public class _DUCCDrawEvents_OnContextClickLinkEvent {
    }
    
    public class _DUCCDrawEvents_OnContextClickShapeEvent {
    }
    
    public class _DUCCDrawEvents_DoInitShowLabelEvent {
    }
    
    public class _DUCCDrawEvents_DoubleClickOnShapeEvent {
    }
    
    public class _DUCCDrawEvents_OnClickOnShapeEvent {
    }
}
