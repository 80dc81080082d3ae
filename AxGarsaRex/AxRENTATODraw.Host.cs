/*
 * Hosts a COM drawing control inside a Windows Forms AxHost and relays its events to .NET
 * handlers. On Windows, AxHost's own sequence fills ocx through AttachInterfaces, and CreateSink
 * then links the event multicaster to the control's event connection point. Off Windows,
 * CreateHandle does both steps itself, building the control from a type named in App.config.
 * Incoming events end at the internal RaiseOn methods, each of which forwards to one delegate
 * field. The ocx field is shared with the other partial file, whose members all refuse to run
 * while it is null.
 */
namespace AxGarsaRex {
    
    [System.ComponentModel.DesignTimeVisible(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{4b5bee59-edd2-4082-a9f7-d65e1ca20fa7}")]
    public partial class AxRENTATODraw {
        
        /// <summary>
        /// Set by AttachInterfaces or, off Windows, by CreateHandle. CreateSink passes it to the
        /// connection point, so it must be set before the sink is created.
        /// </summary>
        private GarsaRex._DUCCDraw ocx;
        
        /// <summary>
        /// Built with this wrapper as its argument and advised on the control's event interface, so
        /// the control's events come back through it.
        /// </summary>
        private AxRENTATODrawEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Assigned only in CreateSink and used only by DetachSink to end the event connection.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Each delegate field from here down is read by exactly one RaiseOn method below. A null
        /// field means no handler is attached, and that method then does nothing.
        /// </summary>
        private _DUCCDrawEvents_DoHitTestPortEventHandler dv;
        
        private System.EventHandler dw;
        
        private _DUCCDrawEvents_DoLButtonDownEventHandler dx;
        
        private _DUCCDrawEvents_DoLButtonUpEventHandler dy;
        
        private _DUCCDrawEvents_DoLButtonDblClkEventHandler dz;
        
        private _DUCCDrawEvents_DoMouseMoveEventHandler ea;
        
        private _DUCCDrawEvents_DoRButtonDblClkEventHandler eb;
        
        private _DUCCDrawEvents_DoRButtonDownEventHandler ec;
        
        private _DUCCDrawEvents_DoRButtonUpEventHandler ed;
        
        private _DUCCDrawEvents_DoSizeEventHandler ee;
        
        private _DUCCDrawEvents_DoContextMenuEventHandler ef;
        
        private System.EventHandler eg;
        
        private _DUCCDrawEvents_OnContextClickBackgroundEventHandler eh;
        
        private _DUCCDrawEvents_OnContextClickLinkEventHandler ei;
        
        private _DUCCDrawEvents_OnContextClickShapeEventHandler ej;
        
        private _DUCCDrawEvents_DoInitShowLabelEventHandler ek;
        
        private _DUCCDrawEvents_DoubleClickOnShapeEventHandler el;
        
        private _DUCCDrawEvents_OnClickOnShapeEventHandler em;
        
        public AxRENTATODraw() : 
                base("4b5bee59-edd2-4082-a9f7-d65e1ca20fa7") {
            // The string passed to base is the same CLSID as the ClsidAttribute, but without
            // braces.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        protected override void CreateSink() {
            // Any failure is caught and ignored, so the wrapper still comes up, but no control
            // events reach the RaiseOn methods.
            try {
                this.eventMulticaster = new AxRENTATODrawEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(GarsaRex._DUCCDrawEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void DetachSink() {
            // If the sink was never created, cookie is null and the resulting exception is caught,
            // so detaching does nothing.
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // If GetOcx fails or the cast does not match, the exception is swallowed and ocx
                // stays null. Every call in the other partial then throws
                // InvalidActiveXStateException.
                this.ocx = ((GarsaRex._DUCCDraw)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Off Windows there is no COM, and AxHost.CreateHandle throws. The wrapper then creates the
        /// class that App.config registers under its CLSID (a key per CLSID, as the registry holds on
        /// Windows), attaches it as ocx, advises the event multicaster on its connection point and,
        /// when the class is a Control, shows it in the wrapper's place. On Windows, AxHost's own path.
        /// </summary>
        protected override void CreateHandle() {
            if ((System.Environment.OSVersion.Platform == System.PlatformID.Win32NT)) {
                base.CreateHandle();
                return;
            }
            // A second CreateHandle call would build and advise a second control instance, so it
            // returns once ocx exists.
            if ((this.ocx != null)) {
                return;
            }
            // ClsidAttribute holds the braced form, so the App.config key must include the braces
            // too: "{4b5bee59-edd2-4082-a9f7-d65e1ca20fa7}".
            string clsid = ((System.Windows.Forms.AxHost.ClsidAttribute)(System.Attribute.GetCustomAttribute(this.GetType(), typeof(System.Windows.Forms.AxHost.ClsidAttribute)))).Value;
            // A missing key gives a null type name, and an unknown name makes Type.GetType throw
            // because throwOnError is true. Either way no instance is created.
            object control = System.Activator.CreateInstance(System.Type.GetType(System.Configuration.ConfigurationManager.AppSettings[clsid], true));
            // The cast runs before the assignment, so a class that lacks _DUCCDraw throws
            // InvalidCastException and leaves ocx null.
            this.ocx = ((GarsaRex._DUCCDraw)(control));
            this.eventMulticaster = new AxRENTATODrawEventMulticaster(this);
            // The GUID of the events interface selects which connection point of the control to
            // advise.
            System.Guid eventsGuid = typeof(GarsaRex._DUCCDrawEvents).GUID;
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint;
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(control)).FindConnectionPoint(ref eventsGuid, out connectionPoint);
            int adviseCookie;
            // The advise cookie is kept in a local, not in the cookie field.
            connectionPoint.Advise(this.eventMulticaster, out adviseCookie);
            // A control that is not a WinForms Control is still wired for events but is never
            // shown.
            System.Windows.Forms.Control view = control as System.Windows.Forms.Control;
            System.Windows.Forms.Control parent = this.Parent;
            // The parent is null if the wrapper has not yet been added to a container; the swap is
            // then skipped.
            if (((view != null) && (parent != null))) {
                // The wrapper never gets a window here, so the control takes its bounds and its
                // place among the parent's children.
                view.Dock = this.Dock;
                view.Anchor = this.Anchor;
                view.Bounds = this.Bounds;
                // The index must be read before Remove, because afterwards the wrapper has no
                // index. For example, at index 2 the view is added at the end and then moved back
                // to 2, keeping docking and z-order.
                int index = parent.Controls.GetChildIndex(this);
                parent.Controls.Remove(this);
                parent.Controls.Add(view);
                parent.Controls.SetChildIndex(view, index);
            }
        }
        
        internal void RaiseOnDoHitTestPort(object sender, _DUCCDrawEvents_DoHitTestPortEvent e) {
            if ((this.dv != null)) {
                this.dv(sender, e);
            }
        }
        
        /// <summary>
        /// This event and RaiseOnDoDrawTableEvent carry plain EventArgs, so their fields are
        /// System.EventHandler.
        /// </summary>
        internal void RaiseOnDoOnPrepareDC(object sender, System.EventArgs e) {
            if ((this.dw != null)) {
                this.dw(sender, e);
            }
        }
        
        internal void RaiseOnDoLButtonDown(object sender, _DUCCDrawEvents_DoLButtonDownEvent e) {
            if ((this.dx != null)) {
                this.dx(sender, e);
            }
        }
        
        internal void RaiseOnDoLButtonUp(object sender, _DUCCDrawEvents_DoLButtonUpEvent e) {
            if ((this.dy != null)) {
                this.dy(sender, e);
            }
        }
        
        internal void RaiseOnDoLButtonDblClk(object sender, _DUCCDrawEvents_DoLButtonDblClkEvent e) {
            if ((this.dz != null)) {
                this.dz(sender, e);
            }
        }
        
        internal void RaiseOnDoMouseMove(object sender, _DUCCDrawEvents_DoMouseMoveEvent e) {
            if ((this.ea != null)) {
                this.ea(sender, e);
            }
        }
        
        internal void RaiseOnDoRButtonDblClk(object sender, _DUCCDrawEvents_DoRButtonDblClkEvent e) {
            if ((this.eb != null)) {
                this.eb(sender, e);
            }
        }
        
        internal void RaiseOnDoRButtonDown(object sender, _DUCCDrawEvents_DoRButtonDownEvent e) {
            if ((this.ec != null)) {
                this.ec(sender, e);
            }
        }
        
        internal void RaiseOnDoRButtonUp(object sender, _DUCCDrawEvents_DoRButtonUpEvent e) {
            if ((this.ed != null)) {
                this.ed(sender, e);
            }
        }
        
        internal void RaiseOnDoSize(object sender, _DUCCDrawEvents_DoSizeEvent e) {
            if ((this.ee != null)) {
                this.ee(sender, e);
            }
        }
        
        internal void RaiseOnDoContextMenu(object sender, _DUCCDrawEvents_DoContextMenuEvent e) {
            if ((this.ef != null)) {
                this.ef(sender, e);
            }
        }
        
        internal void RaiseOnDoDrawTableEvent(object sender, System.EventArgs e) {
            if ((this.eg != null)) {
                this.eg(sender, e);
            }
        }
        
        internal void RaiseOnOnContextClickBackground(object sender, _DUCCDrawEvents_OnContextClickBackgroundEvent e) {
            if ((this.eh != null)) {
                this.eh(sender, e);
            }
        }
        
        internal void RaiseOnOnContextClickLink(object sender, _DUCCDrawEvents_OnContextClickLinkEvent e) {
            if ((this.ei != null)) {
                this.ei(sender, e);
            }
        }
        
        internal void RaiseOnOnContextClickShape(object sender, _DUCCDrawEvents_OnContextClickShapeEvent e) {
            if ((this.ej != null)) {
                this.ej(sender, e);
            }
        }
        
        internal void RaiseOnDoInitShowLabel(object sender, _DUCCDrawEvents_DoInitShowLabelEvent e) {
            if ((this.ek != null)) {
                this.ek(sender, e);
            }
        }
        
        internal void RaiseOnDoubleClickOnShape(object sender, _DUCCDrawEvents_DoubleClickOnShapeEvent e) {
            if ((this.el != null)) {
                this.el(sender, e);
            }
        }
        
        /// <summary>
        /// Like every RaiseOn method, this passes sender and e through unchanged, and nothing
        /// happens if no handler is attached.
        /// </summary>
        internal void RaiseOnOnClickOnShape(object sender, _DUCCDrawEvents_OnClickOnShapeEvent e) {
            if ((this.em != null)) {
                this.em(sender, e);
            }
        }
    }
}
