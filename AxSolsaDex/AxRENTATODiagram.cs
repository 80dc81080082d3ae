#pragma warning disable 1591

namespace AxSolsaDex {
    
    [System.ComponentModel.DesignTimeVisible(true)]
    [System.ComponentModel.DefaultEvent("DoInitialUpdate")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{b6a3bf2c-f770-4182-be7f-103bf2c76826}")]
    public partial class AxRENTATODiagram : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Interface reference to the hosted control. Every property accessor below reads it, and
        /// when it is null the accessor throws InvalidActiveXStateException instead of failing with
        /// a NullReferenceException. The exception names the property and says whether a get or a
        /// set was attempted.
        /// </summary>
        private SolsaDex._DUCCDiagram ocx;
        
        private AxRENTATODiagramEventMulticaster eventMulticaster;

        /// <summary>
        /// Typed as AxHost.ConnectionPointCookie, the Windows Forms type for an advise connection
        /// from a managed sink to a COM connection point; calling its Disconnect method ends such a
        /// connection.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Handlers added through the OnSwitchClose event build up here. The field stays null while
        /// no handler is attached, because it starts null and Delegate.Remove returns null once the
        /// last handler is taken out.
        /// </summary>
        private _DUCCDiagramEvents_OnSwitchCloseEventHandler onSwitchClose;
        
        /// <summary>
        /// Backing list for DoStatusChange. It is typed with the control's own delegate, so only
        /// handlers with that delegate's signature can be stored here.
        /// </summary>
        private _DUCCDiagramEvents_DoStatusChangeEventHandler doStatusChange;
        
        /// <summary>
        /// Backing list for AfterSizePoint. As a plain System.EventHandler it takes handlers with
        /// the standard (object sender, System.EventArgs e) signature, as do the other
        /// EventHandler-typed fields down to afterRotateShape.
        /// </summary>
        private System.EventHandler afterSizePoint;
        
        private System.EventHandler afterMoveLinkPoint;

        private System.EventHandler afterMoveCenterPoint;

        private System.EventHandler afterMoveAnchor;

        private System.EventHandler afterMoveSecondAnchor;

        private System.EventHandler afterMoveThirdAnchor;

        private System.EventHandler afterMoveFourAnchor;

        private System.EventHandler afterMoveFiveAnchor;

        private System.EventHandler afterAddPoint;

        private System.EventHandler afterDeletePoint;

        private System.EventHandler afterRemoveShape;

        private System.EventHandler afterResizeShape;

        private System.EventHandler afterRotateShape;

        /// <summary>
        /// The first of the fields typed with a specific _DUCCDiagramEvents delegate. The compiler
        /// checks that its event only accepts methods matching that delegate.
        /// </summary>
        private _DUCCDiagramEvents_AfterAddShapeEventHandler afterAddShape;
        
        private _DUCCDiagramEvents_BeforeRemoveShapeEventHandler beforeRemoveShape;
        
        private _DUCCDiagramEvents_ActionDoneEventHandler actionDone;
        
        private _DUCCDiagramEvents_BeforeDragShapeEventHandler beforeDragShape;
        
        private _DUCCDiagramEvents_BeforeShapeDropEventHandler beforeShapeDrop;
        
        private _DUCCDiagramEvents_BeforeDeleteShapeEventHandler beforeDeleteShape;
        
        private _DUCCDiagramEvents_BeforeChangeLinkPortEventHandler beforeChangeLinkPort;
        
        private _DUCCDiagramEvents_BeforeLinkAddedEventHandler beforeLinkAdded;
        
        private _DUCCDiagramEvents_BeforeDrawLinkEventHandler beforeDrawLink;
        
        private _DUCCDiagramEvents_BeforeLinkCreatedEventHandler beforeLinkCreated;
        
        private _DUCCDiagramEvents_AllowEditingEventHandler allowEditing;
        
        /// <summary>
        /// System.EventHandler list for DocModified. It is kept apart from setModifiedFlagEvent, so
        /// subscribing to one event does not subscribe to the other.
        /// </summary>
        private System.EventHandler docModified;
        
        private _DUCCDiagramEvents_AfterTextEnterEventHandler afterTextEnter;
        
        private _DUCCDiagramEvents_ButtonClickedEventHandler buttonClicked;
        
        private _DUCCDiagramEvents_InitLinkShapeEventHandler initLinkShape;
        
        private System.EventHandler doShowProtDlgEvent;
        
        private _DUCCDiagramEvents_BeforeDrawToImageEventHandler beforeDrawToImage;
        
        private _DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler beforeDoubleClickOnShape;
        
        private _DUCCDiagramEvents_OnSwitchOpenEventHandler onSwitchOpen;
        
        private System.EventHandler doEditSpotEvent;

        private System.EventHandler setModifiedFlagEvent;

        private _DUCCDiagramEvents_DoHitTestEventHandler doHitTest;

        private _DUCCDiagramEvents_DoHitTestPortEventHandler doHitTestPort;

        private System.EventHandler doOnPrepareDC;

        private _DUCCDiagramEvents_DoLButtonDownEventHandler doLButtonDown;

        private _DUCCDiagramEvents_DoLButtonUpEventHandler doLButtonUp;

        private _DUCCDiagramEvents_DoLButtonDblClkEventHandler doLButtonDblClk;

        private _DUCCDiagramEvents_DoMouseMoveEventHandler doMouseMove;

        private _DUCCDiagramEvents_DoRButtonDblClkEventHandler doRButtonDblClk;

        private _DUCCDiagramEvents_DoRButtonDownEventHandler doRButtonDown;

        private _DUCCDiagramEvents_DoRButtonUpEventHandler doRButtonUp;

        private _DUCCDiagramEvents_DoSizeEventHandler doSize;

        private _DUCCDiagramEvents_DoContextMenuEventHandler doContextMenu;

        private System.EventHandler ba;

        private _DUCCDiagramEvents_OnContextClickBackgroundEventHandler onContextClickBackground;

        private _DUCCDiagramEvents_OnContextClickLinkEventHandler onContextClickLink;

        private _DUCCDiagramEvents_OnContextClickShapeEventHandler onContextClickShape;

        private _DUCCDiagramEvents_DoInitShowLabelEventHandler doInitShowLabel;

        private _DUCCDiagramEvents_DoubleClickOnShapeEventHandler doubleClickOnShape;

        private _DUCCDiagramEvents_OnClickOnShapeEventHandler onClickOnShape;

        private _DUCCDiagramEvents_OnDblClickOnShapeEventHandler onDblClickOnShape;

        private System.EventHandler bi;

        private System.EventHandler bj;

        private _DUCCDiagramEvents_DoAfterEditTextEventHandler doAfterEditText;

        private _DUCCDiagramEvents_DoAfterEditBoxChangedEventHandler doAfterEditBoxChanged;

        private _DUCCDiagramEvents_DoAfterComboBoxChangedEventHandler doAfterComboBoxChanged;

        private _DUCCDiagramEvents_DoBeforeLinkCreatedEventHandler doBeforeLinkCreated;

        private _DUCCDiagramEvents_DoStartLinkEventEventHandler doStartLinkEvent;

        private System.EventHandler bp;

        private System.EventHandler bq;

        private System.EventHandler br;

        private System.EventHandler bs;

        private System.EventHandler bt;

        private System.EventHandler bu;

        private System.EventHandler bv;

        private System.EventHandler bw;

        private System.EventHandler bx;

        private System.EventHandler bz;

        private System.EventHandler ca;

        private System.EventHandler cb;

        private System.EventHandler cc;

        private System.EventHandler cd;

        private System.EventHandler ce;

        private System.EventHandler cf;

        private System.EventHandler cg;

        private System.EventHandler ch;

        private System.EventHandler ci;

        private System.EventHandler cj;

        private System.EventHandler ck;

        private System.EventHandler cl;

        private System.EventHandler cm;

        private System.EventHandler cn;

        private System.EventHandler co;

        private System.EventHandler cp;

        private System.EventHandler cq;

        private System.EventHandler cr;

        private System.EventHandler cs;

        private System.EventHandler ct;

        private System.EventHandler cu;

        private System.EventHandler cv;

        private System.EventHandler cw;

        private _DUCCDiagramEvents_RotateAngleEventHandler rotateAngle;
        
        private System.EventHandler da;
        
        private System.EventHandler db;
        
        private _DUCCDiagramEvents_DoSizeCanvasEventHandler doSizeCanvas;
        
        private _DUCCDiagramEvents_DoInitCreateShapeEventHandler doInitCreateShape;
        
        private System.EventHandler de;
        
        private _DUCCDiagramEvents_DoWriteDataEventHandler doWriteData;

        private System.EventHandler dg;

        private System.EventHandler dh;

        private System.EventHandler di;

        private System.EventHandler dj;

        private System.EventHandler dk;

        private System.EventHandler dl;

        private System.EventHandler dm;

        private System.EventHandler dn;

        private System.EventHandler dp;

        private System.EventHandler dq;

        private System.EventHandler dr;

        private System.EventHandler ds;

        private System.EventHandler dt;

        private System.EventHandler du;

        private System.EventHandler dv;

        private _DUCCDiagramEvents_DoZoomPercentEventHandler doZoomPercent;

        private System.EventHandler dx;

        private System.EventHandler dy;

        private System.EventHandler dz;

        private System.EventHandler ea;

        private System.EventHandler eb;

        private System.EventHandler ec;
        
        private _DUCCDiagramEvents_DoZoomToRectEventHandler doZoomToRect;
        
        private System.EventHandler ee;
        
        private System.EventHandler ef;
        
        private System.EventHandler eg;

        private System.EventHandler eh;
        
        /// <summary>
        /// The string handed to AxHost names the same class ID as the ClsidAttribute on the class,
        /// and AxHost uses it to create the COM control. The two must stay identical, or the
        /// designer and the run time would refer to different controls.
        /// </summary>
        public AxRENTATODiagram() : 
                base("b6a3bf2c-f770-4182-be7f-103bf2c76826") {
            // Registers this instance's AboutBox method with AxHost. When AxHost is asked to show
            // the control's about box through ShowAboutBox, it calls this delegate.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }

        /// <summary>
        /// Hidden stops the Windows Forms designer from writing this value into generated
        /// initialization code, so the width is read from and set on the live control at run time.
        /// DispId(1) is the dispatch ID of the matching member on the control's automation
        /// interface.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual int CanvasWidth {
            get {
                // Reading before ocx is set throws instead of returning a default such as 0, so a
                // caller cannot mistake a control that is not ready for an empty canvas.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CanvasWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Forwards straight to the control with no caching, so each read crosses into COM
                // and returns the control's current value. A failure HRESULT from the control
                // surfaces here as an exception through COM interop.
                return this.ocx.CanvasWidth;
            }
            set {
                // The setter makes the same check but reports PropertySet, which lets a handler of
                // the exception tell a failed write from a failed read.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CanvasWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value is passed on as given, with no range check in this wrapper. Whether a
                // zero or negative width is accepted is up to the control.
                this.ocx.CanvasWidth = value;
            }
        }
        
        /// <summary>
        /// Mirrors CanvasWidth with dispatch ID 2: the same null check, the same exception kinds,
        /// and the value forwarded unchanged to the control's CanvasHeight.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(2)]
        public virtual int CanvasHeight {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CanvasHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CanvasHeight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CanvasHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CanvasHeight = value;
            }
        }
        
        /// <summary>
        /// A member named Parent here would hide Control.Parent, which Windows Forms uses for the
        /// host's own container. This property instead forwards to the hosted control's Parent and
        /// is typed object, so callers have to cast what it returns.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1982)]
        public virtual object CtlParent {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlParent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns whatever object the control reports as its parent. It may be any COM
                // object, not necessarily a Windows Forms Control.
                return this.ocx.Parent;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlParent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Parent = value;
            }
        }
        
        /// <summary>
        /// Typed object in both directions, so any value compiles. An unsuitable value is rejected
        /// only at run time, either by COM marshaling or by the control itself.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1981)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual object Root {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Root", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Root;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Root", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Assigns through the interface in a single call. No state is kept in the wrapper,
                // so a later get returns whatever the control now reports.
                this.ocx.Root = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) keeps this property out of the Properties window, and Hidden keeps it
        /// out of designer-generated code, so it is set and read from code, not through the
        /// designer.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1979)]
        [System.ComponentModel.Browsable(false)]
        public virtual SolsaDex.Page ActivePage {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActivePage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the control's SolsaDex.Page object for the active page. The wrapper adds
                // nothing beyond the null check.
                return this.ocx.ActivePage;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActivePage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Assigning a SolsaDex.Page asks the control to make that page active; the wrapper
                // does no validation of its own.
                this.ocx.ActivePage = value;
            }
        }
        
        /// <summary>
        /// Same pattern as ActivePage but typed SolsaDex.Window, with its own dispatch ID and the
        /// same designer and Properties window hiding.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1980)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual SolsaDex.Window ActiveWindow {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActiveWindow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ActiveWindow;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActiveWindow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Like every other setter in this class, it fails with
                // InvalidActiveXStateException before touching COM when ocx is null.
                this.ocx.ActiveWindow = value;
            }
        }

        /// <summary>
        /// Uses explicit add and remove accessors over the onSwitchClose field instead of a
        /// field-like event. Every event below repeats this shape, each with its own field and
        /// delegate type.
        /// </summary>
        public event _DUCCDiagramEvents_OnSwitchCloseEventHandler OnSwitchClose {
            // Synchronized makes the accessor lock this control instance while it runs. Two
            // threads adding or removing handlers at the same time therefore cannot lose an update
            // in the read, combine and write sequence on the field.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine returns a new delegate and never changes the old one. With a
                // null field it returns value itself, and with a null value it returns the field
                // unchanged. The cast is needed because Combine is declared to return
                // System.Delegate.
                this.onSwitchClose = ((_DUCCDiagramEvents_OnSwitchCloseEventHandler)(System.Delegate.Combine(this.onSwitchClose, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove takes out the last occurrence of value: subscribing A, B, A and
                // then removing A leaves A, B. Removing a handler that was never added returns the
                // list unchanged, and removing the only handler sets the field back to null.
                this.onSwitchClose = ((_DUCCDiagramEvents_OnSwitchCloseEventHandler)(System.Delegate.Remove(this.onSwitchClose, value)));
            }
        }
        
        /// <summary>
        /// Same add and remove pattern as OnSwitchClose, but stored in doStatusChange, so
        /// subscriptions here do not affect any other event.
        /// </summary>
        public event _DUCCDiagramEvents_DoStatusChangeEventHandler DoStatusChange {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doStatusChange = ((_DUCCDiagramEvents_DoStatusChangeEventHandler)(System.Delegate.Combine(this.doStatusChange, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doStatusChange = ((_DUCCDiagramEvents_DoStatusChangeEventHandler)(System.Delegate.Remove(this.doStatusChange, value)));
            }
        }
        
        /// <summary>
        /// Handlers are System.EventHandler, so one method with the (object, EventArgs) signature
        /// can be attached both to this event and to any other EventHandler-typed event of the
        /// control.
        /// </summary>
        public event System.EventHandler AfterSizePoint {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterSizePoint = ((System.EventHandler)(System.Delegate.Combine(this.afterSizePoint, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterSizePoint = ((System.EventHandler)(System.Delegate.Remove(this.afterSizePoint, value)));
            }
        }
        
        /// <summary>
        /// Adding the same handler twice stores two entries. One removal drops only one of them, so
        /// the handler stays subscribed until it is removed a second time.
        /// </summary>
        public event System.EventHandler AfterMoveLinkPoint {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterMoveLinkPoint = ((System.EventHandler)(System.Delegate.Combine(this.afterMoveLinkPoint, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterMoveLinkPoint = ((System.EventHandler)(System.Delegate.Remove(this.afterMoveLinkPoint, value)));
            }
        }
        
        /// <summary>
        /// The lock is the control instance itself, so any other code that locks on this control
        /// waits while a handler is being added or removed here.
        /// </summary>
        public event System.EventHandler AfterMoveCenterPoint {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterMoveCenterPoint = ((System.EventHandler)(System.Delegate.Combine(this.afterMoveCenterPoint, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterMoveCenterPoint = ((System.EventHandler)(System.Delegate.Remove(this.afterMoveCenterPoint, value)));
            }
        }
        
        /// <summary>
        /// Delegates are immutable, so code that copied afterMoveAnchor before a handler was added
        /// keeps the old list; the accessor only replaces the field.
        /// </summary>
        public event System.EventHandler AfterMoveAnchor {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterMoveAnchor = ((System.EventHandler)(System.Delegate.Combine(this.afterMoveAnchor, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterMoveAnchor = ((System.EventHandler)(System.Delegate.Remove(this.afterMoveAnchor, value)));
            }
        }
        
        /// <summary>
        /// Kept in its own field apart from AfterMoveAnchor. A handler attached here is not stored
        /// in the first-anchor list, and the reverse is also true.
        /// </summary>
        public event System.EventHandler AfterMoveSecondAnchor {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterMoveSecondAnchor = ((System.EventHandler)(System.Delegate.Combine(this.afterMoveSecondAnchor, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterMoveSecondAnchor = ((System.EventHandler)(System.Delegate.Remove(this.afterMoveSecondAnchor, value)));
            }
        }
        
        /// <summary>
        /// Adding null does no harm: Combine(field, null) returns the field, so the list is left
        /// unchanged.
        /// </summary>
        public event System.EventHandler AfterMoveThirdAnchor {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterMoveThirdAnchor = ((System.EventHandler)(System.Delegate.Combine(this.afterMoveThirdAnchor, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterMoveThirdAnchor = ((System.EventHandler)(System.Delegate.Remove(this.afterMoveThirdAnchor, value)));
            }
        }
        
        /// <summary>
        /// Removing null likewise returns the field unchanged, so a -= with a null handler does
        /// nothing.
        /// </summary>
        public event System.EventHandler AfterMoveFourAnchor {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterMoveFourAnchor = ((System.EventHandler)(System.Delegate.Combine(this.afterMoveFourAnchor, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterMoveFourAnchor = ((System.EventHandler)(System.Delegate.Remove(this.afterMoveFourAnchor, value)));
            }
        }
        
        /// <summary>
        /// Removing from an empty list is allowed: Remove(null, value) returns null and throws no
        /// exception, so unsubscribing before any handler was added is harmless.
        /// </summary>
        public event System.EventHandler AfterMoveFiveAnchor {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterMoveFiveAnchor = ((System.EventHandler)(System.Delegate.Combine(this.afterMoveFiveAnchor, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterMoveFiveAnchor = ((System.EventHandler)(System.Delegate.Remove(this.afterMoveFiveAnchor, value)));
            }
        }
        
        /// <summary>
        /// Handlers are kept in order of subscription, because Combine appends value's invocation
        /// list after the existing one: adding A and then B gives A, B.
        /// </summary>
        public event System.EventHandler AfterAddPoint {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterAddPoint = ((System.EventHandler)(System.Delegate.Combine(this.afterAddPoint, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterAddPoint = ((System.EventHandler)(System.Delegate.Remove(this.afterAddPoint, value)));
            }
        }
        
        /// <summary>
        /// Paired with AfterAddPoint but backed by a separate field. Removing a handler here leaves
        /// the same handler still attached to AfterAddPoint.
        /// </summary>
        public event System.EventHandler AfterDeletePoint {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterDeletePoint = ((System.EventHandler)(System.Delegate.Combine(this.afterDeletePoint, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterDeletePoint = ((System.EventHandler)(System.Delegate.Remove(this.afterDeletePoint, value)));
            }
        }
        
        /// <summary>
        /// A System.EventHandler list. BeforeRemoveShape below uses the control's own delegate type
        /// instead, so it takes handlers with a different signature.
        /// </summary>
        public event System.EventHandler AfterRemoveShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterRemoveShape = ((System.EventHandler)(System.Delegate.Combine(this.afterRemoveShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterRemoveShape = ((System.EventHandler)(System.Delegate.Remove(this.afterRemoveShape, value)));
            }
        }
        
        /// <summary>
        /// The combined delegate is written back to afterResizeShape in a single assignment while
        /// the lock is held, so no other accessor on this instance sees a half-updated state.
        /// </summary>
        public event System.EventHandler AfterResizeShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterResizeShape = ((System.EventHandler)(System.Delegate.Combine(this.afterResizeShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterResizeShape = ((System.EventHandler)(System.Delegate.Remove(this.afterResizeShape, value)));
            }
        }
        
        /// <summary>
        /// The field and value share the type System.EventHandler, so Combine cannot throw its
        /// ArgumentException for mismatched delegate types here.
        /// </summary>
        public event System.EventHandler AfterRotateShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterRotateShape = ((System.EventHandler)(System.Delegate.Combine(this.afterRotateShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterRotateShape = ((System.EventHandler)(System.Delegate.Remove(this.afterRotateShape, value)));
            }
        }
        
        /// <summary>
        /// Takes handlers of _DUCCDiagramEvents_AfterAddShapeEventHandler, so the compiler rejects
        /// methods whose parameters do not match that delegate.
        /// </summary>
        public event _DUCCDiagramEvents_AfterAddShapeEventHandler AfterAddShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterAddShape = ((_DUCCDiagramEvents_AfterAddShapeEventHandler)(System.Delegate.Combine(this.afterAddShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterAddShape = ((_DUCCDiagramEvents_AfterAddShapeEventHandler)(System.Delegate.Remove(this.afterAddShape, value)));
            }
        }
        
        /// <summary>
        /// Stored in beforeRemoveShape. Removing here a handler that was added to AfterRemoveShape
        /// has no effect, because the two lists are separate.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeRemoveShapeEventHandler BeforeRemoveShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeRemoveShape = ((_DUCCDiagramEvents_BeforeRemoveShapeEventHandler)(System.Delegate.Combine(this.beforeRemoveShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeRemoveShape = ((_DUCCDiagramEvents_BeforeRemoveShapeEventHandler)(System.Delegate.Remove(this.beforeRemoveShape, value)));
            }
        }
        
        /// <summary>
        /// Subscribing works even before ocx is set: these accessors touch only the actionDone
        /// field, unlike the properties above, which throw when ocx is null.
        /// </summary>
        public event _DUCCDiagramEvents_ActionDoneEventHandler ActionDone {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.actionDone = ((_DUCCDiagramEvents_ActionDoneEventHandler)(System.Delegate.Combine(this.actionDone, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.actionDone = ((_DUCCDiagramEvents_ActionDoneEventHandler)(System.Delegate.Remove(this.actionDone, value)));
            }
        }
        
        /// <summary>
        /// The accessors neither check nor call the hosted control. They only rebuild the
        /// beforeDragShape delegate under the instance lock.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeDragShapeEventHandler BeforeDragShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeDragShape = ((_DUCCDiagramEvents_BeforeDragShapeEventHandler)(System.Delegate.Combine(this.beforeDragShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeDragShape = ((_DUCCDiagramEvents_BeforeDragShapeEventHandler)(System.Delegate.Remove(this.beforeDragShape, value)));
            }
        }
        
        /// <summary>
        /// A lambda added here can be removed only with that same delegate or an equal one. A new
        /// lambda with the same body does not match, so Remove returns the list unchanged and the
        /// original handler stays attached.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeShapeDropEventHandler BeforeShapeDrop {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeShapeDrop = ((_DUCCDiagramEvents_BeforeShapeDropEventHandler)(System.Delegate.Combine(this.beforeShapeDrop, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeShapeDrop = ((_DUCCDiagramEvents_BeforeShapeDropEventHandler)(System.Delegate.Remove(this.beforeShapeDrop, value)));
            }
        }
        
        /// <summary>
        /// Equality for removal compares target and method, so removing obj.Handler works even when
        /// it is passed as a newly created delegate for the same instance method.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeDeleteShapeEventHandler BeforeDeleteShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeDeleteShape = ((_DUCCDiagramEvents_BeforeDeleteShapeEventHandler)(System.Delegate.Combine(this.beforeDeleteShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeDeleteShape = ((_DUCCDiagramEvents_BeforeDeleteShapeEventHandler)(System.Delegate.Remove(this.beforeDeleteShape, value)));
            }
        }
        
        /// <summary>
        /// Subscribers are stored as one multicast delegate: adding three handlers gives a single
        /// delegate whose invocation list has three entries.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeChangeLinkPortEventHandler BeforeChangeLinkPort {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeChangeLinkPort = ((_DUCCDiagramEvents_BeforeChangeLinkPortEventHandler)(System.Delegate.Combine(this.beforeChangeLinkPort, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeChangeLinkPort = ((_DUCCDiagramEvents_BeforeChangeLinkPortEventHandler)(System.Delegate.Remove(this.beforeChangeLinkPort, value)));
            }
        }
        
        /// <summary>
        /// A += from outside the class compiles to a call of this add accessor, and a -= to the
        /// remove accessor, so every subscription goes through the lock.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeLinkAddedEventHandler BeforeLinkAdded {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeLinkAdded = ((_DUCCDiagramEvents_BeforeLinkAddedEventHandler)(System.Delegate.Combine(this.beforeLinkAdded, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeLinkAdded = ((_DUCCDiagramEvents_BeforeLinkAddedEventHandler)(System.Delegate.Remove(this.beforeLinkAdded, value)));
            }
        }
        
        /// <summary>
        /// Every accessor in this class locks the same object, so adds and removes on this event
        /// and on all the other events of the control are serialized against one another.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeDrawLinkEventHandler BeforeDrawLink {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeDrawLink = ((_DUCCDiagramEvents_BeforeDrawLinkEventHandler)(System.Delegate.Combine(this.beforeDrawLink, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeDrawLink = ((_DUCCDiagramEvents_BeforeDrawLinkEventHandler)(System.Delegate.Remove(this.beforeDrawLink, value)));
            }
        }
        
        /// <summary>
        /// Separate from the doBeforeLinkCreated field, which has its own delegate type. Handlers
        /// added through this event go only into beforeLinkCreated.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeLinkCreatedEventHandler BeforeLinkCreated {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeLinkCreated = ((_DUCCDiagramEvents_BeforeLinkCreatedEventHandler)(System.Delegate.Combine(this.beforeLinkCreated, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeLinkCreated = ((_DUCCDiagramEvents_BeforeLinkCreatedEventHandler)(System.Delegate.Remove(this.beforeLinkCreated, value)));
            }
        }
        
        /// <summary>
        /// Typed with _DUCCDiagramEvents_AllowEditingEventHandler rather than System.EventHandler,
        /// so handlers must have the signature that delegate declares.
        /// </summary>
        public event _DUCCDiagramEvents_AllowEditingEventHandler AllowEditing {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.allowEditing = ((_DUCCDiagramEvents_AllowEditingEventHandler)(System.Delegate.Combine(this.allowEditing, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.allowEditing = ((_DUCCDiagramEvents_AllowEditingEventHandler)(System.Delegate.Remove(this.allowEditing, value)));
            }
        }
        
        /// <summary>
        /// Updates only docModified. Code that subscribes here and also wants SetModifiedFlagEvent
        /// has to subscribe to both.
        /// </summary>
        public event System.EventHandler DocModified {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.docModified = ((System.EventHandler)(System.Delegate.Combine(this.docModified, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.docModified = ((System.EventHandler)(System.Delegate.Remove(this.docModified, value)));
            }
        }
        
        /// <summary>
        /// Same synchronized pattern, typed with the AfterTextEnter delegate. Duplicate
        /// subscriptions are stored twice, as with every event here.
        /// </summary>
        public event _DUCCDiagramEvents_AfterTextEnterEventHandler AfterTextEnter {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.afterTextEnter = ((_DUCCDiagramEvents_AfterTextEnterEventHandler)(System.Delegate.Combine(this.afterTextEnter, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.afterTextEnter = ((_DUCCDiagramEvents_AfterTextEnterEventHandler)(System.Delegate.Remove(this.afterTextEnter, value)));
            }
        }
        
        /// <summary>
        /// Stored in buttonClicked. Unsubscribing a handler that was never added leaves the list as
        /// it was and raises no error.
        /// </summary>
        public event _DUCCDiagramEvents_ButtonClickedEventHandler ButtonClicked {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.buttonClicked = ((_DUCCDiagramEvents_ButtonClickedEventHandler)(System.Delegate.Combine(this.buttonClicked, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.buttonClicked = ((_DUCCDiagramEvents_ButtonClickedEventHandler)(System.Delegate.Remove(this.buttonClicked, value)));
            }
        }
        
        /// <summary>
        /// Kept apart from BeforeLinkAdded and BeforeLinkCreated, each of which has its own field
        /// and delegate type.
        /// </summary>
        public event _DUCCDiagramEvents_InitLinkShapeEventHandler InitLinkShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.initLinkShape = ((_DUCCDiagramEvents_InitLinkShapeEventHandler)(System.Delegate.Combine(this.initLinkShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.initLinkShape = ((_DUCCDiagramEvents_InitLinkShapeEventHandler)(System.Delegate.Remove(this.initLinkShape, value)));
            }
        }
        
        /// <summary>
        /// Although its name ends in Event, it follows the same pattern and stores
        /// System.EventHandler subscribers in doShowProtDlgEvent.
        /// </summary>
        public event System.EventHandler DoShowProtDlgEvent {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doShowProtDlgEvent = ((System.EventHandler)(System.Delegate.Combine(this.doShowProtDlgEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doShowProtDlgEvent = ((System.EventHandler)(System.Delegate.Remove(this.doShowProtDlgEvent, value)));
            }
        }
        
        /// <summary>
        /// Typed with the BeforeDrawToImage delegate. Subscribers are kept in the order they were
        /// added, in beforeDrawToImage.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeDrawToImageEventHandler BeforeDrawToImage {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeDrawToImage = ((_DUCCDiagramEvents_BeforeDrawToImageEventHandler)(System.Delegate.Combine(this.beforeDrawToImage, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeDrawToImage = ((_DUCCDiagramEvents_BeforeDrawToImageEventHandler)(System.Delegate.Remove(this.beforeDrawToImage, value)));
            }
        }
        
        /// <summary>
        /// Separate from the doubleClickOnShape and onDblClickOnShape fields, which have their own
        /// delegate types; this accessor pair updates only beforeDoubleClickOnShape.
        /// </summary>
        public event _DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler BeforeDoubleClickOnShape {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.beforeDoubleClickOnShape = ((_DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler)(System.Delegate.Combine(this.beforeDoubleClickOnShape, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.beforeDoubleClickOnShape = ((_DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler)(System.Delegate.Remove(this.beforeDoubleClickOnShape, value)));
            }
        }
        
        /// <summary>
        /// Counterpart list to OnSwitchClose with its own field and delegate type, so a handler for
        /// one event can be attached to the other only if it matches that signature too.
        /// </summary>
        public event _DUCCDiagramEvents_OnSwitchOpenEventHandler OnSwitchOpen {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onSwitchOpen = ((_DUCCDiagramEvents_OnSwitchOpenEventHandler)(System.Delegate.Combine(this.onSwitchOpen, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onSwitchOpen = ((_DUCCDiagramEvents_OnSwitchOpenEventHandler)(System.Delegate.Remove(this.onSwitchOpen, value)));
            }
        }
        
        /// <summary>
        /// Another EventHandler-typed event whose name ends in Event. Its list lives in
        /// doEditSpotEvent and is null while it has no subscribers.
        /// </summary>
        public event System.EventHandler DoEditSpotEvent {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doEditSpotEvent = ((System.EventHandler)(System.Delegate.Combine(this.doEditSpotEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doEditSpotEvent = ((System.EventHandler)(System.Delegate.Remove(this.doEditSpotEvent, value)));
            }
        }
        
        /// <summary>
        /// Updates setModifiedFlagEvent under the instance lock; DocModified above has its own
        /// list.
        /// </summary>
        public event System.EventHandler SetModifiedFlagEvent {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.setModifiedFlagEvent = ((System.EventHandler)(System.Delegate.Combine(this.setModifiedFlagEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.setModifiedFlagEvent = ((System.EventHandler)(System.Delegate.Remove(this.setModifiedFlagEvent, value)));
            }
        }
        
        /// <summary>
        /// Typed with the DoHitTest delegate; DoHitTestPort below keeps a separate list with its
        /// own delegate type.
        /// </summary>
        public event _DUCCDiagramEvents_DoHitTestEventHandler DoHitTest {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doHitTest = ((_DUCCDiagramEvents_DoHitTestEventHandler)(System.Delegate.Combine(this.doHitTest, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doHitTest = ((_DUCCDiagramEvents_DoHitTestEventHandler)(System.Delegate.Remove(this.doHitTest, value)));
            }
        }
        
        /// <summary>
        /// Separate from DoHitTest. Removing a handler here never changes doHitTest, even when both
        /// lists hold handlers from the same object.
        /// </summary>
        public event _DUCCDiagramEvents_DoHitTestPortEventHandler DoHitTestPort {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doHitTestPort = ((_DUCCDiagramEvents_DoHitTestPortEventHandler)(System.Delegate.Combine(this.doHitTestPort, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doHitTestPort = ((_DUCCDiagramEvents_DoHitTestPortEventHandler)(System.Delegate.Remove(this.doHitTestPort, value)));
            }
        }
        
        /// <summary>
        /// A System.EventHandler list in doOnPrepareDC. Adding a null handler leaves it unchanged,
        /// as with the other events.
        /// </summary>
        public event System.EventHandler DoOnPrepareDC {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doOnPrepareDC = ((System.EventHandler)(System.Delegate.Combine(this.doOnPrepareDC, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doOnPrepareDC = ((System.EventHandler)(System.Delegate.Remove(this.doOnPrepareDC, value)));
            }
        }
        
        /// <summary>
        /// Typed with the DoLButtonDown delegate. The down, up and double-click events for each
        /// mouse button each keep their own list.
        /// </summary>
        public event _DUCCDiagramEvents_DoLButtonDownEventHandler DoLButtonDown {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doLButtonDown = ((_DUCCDiagramEvents_DoLButtonDownEventHandler)(System.Delegate.Combine(this.doLButtonDown, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doLButtonDown = ((_DUCCDiagramEvents_DoLButtonDownEventHandler)(System.Delegate.Remove(this.doLButtonDown, value)));
            }
        }
        
        /// <summary>
        /// Stored in doLButtonUp. Subscribing to DoLButtonDown does not subscribe here, so code
        /// that needs both must attach to each event.
        /// </summary>
        public event _DUCCDiagramEvents_DoLButtonUpEventHandler DoLButtonUp {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doLButtonUp = ((_DUCCDiagramEvents_DoLButtonUpEventHandler)(System.Delegate.Combine(this.doLButtonUp, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doLButtonUp = ((_DUCCDiagramEvents_DoLButtonUpEventHandler)(System.Delegate.Remove(this.doLButtonUp, value)));
            }
        }
        
        /// <summary>
        /// The left-button double-click list. It starts null like every backing field here and
        /// returns to null when its last handler is removed.
        /// </summary>
        public event _DUCCDiagramEvents_DoLButtonDblClkEventHandler DoLButtonDblClk {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doLButtonDblClk = ((_DUCCDiagramEvents_DoLButtonDblClkEventHandler)(System.Delegate.Combine(this.doLButtonDblClk, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doLButtonDblClk = ((_DUCCDiagramEvents_DoLButtonDblClkEventHandler)(System.Delegate.Remove(this.doLButtonDblClk, value)));
            }
        }
        
        /// <summary>
        /// Stored in doMouseMove under the same instance lock as all the other accessors, so it
        /// cannot update at the same moment as any other event's list.
        /// </summary>
        public event _DUCCDiagramEvents_DoMouseMoveEventHandler DoMouseMove {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doMouseMove = ((_DUCCDiagramEvents_DoMouseMoveEventHandler)(System.Delegate.Combine(this.doMouseMove, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doMouseMove = ((_DUCCDiagramEvents_DoMouseMoveEventHandler)(System.Delegate.Remove(this.doMouseMove, value)));
            }
        }
        
        /// <summary>
        /// Right-button double-click list, with its own delegate type, separate from the
        /// left-button list in doLButtonDblClk.
        /// </summary>
        public event _DUCCDiagramEvents_DoRButtonDblClkEventHandler DoRButtonDblClk {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doRButtonDblClk = ((_DUCCDiagramEvents_DoRButtonDblClkEventHandler)(System.Delegate.Combine(this.doRButtonDblClk, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doRButtonDblClk = ((_DUCCDiagramEvents_DoRButtonDblClkEventHandler)(System.Delegate.Remove(this.doRButtonDblClk, value)));
            }
        }
        
        /// <summary>
        /// Stored in doRButtonDown. Removing a handler that appears several times takes out only
        /// its last occurrence.
        /// </summary>
        public event _DUCCDiagramEvents_DoRButtonDownEventHandler DoRButtonDown {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doRButtonDown = ((_DUCCDiagramEvents_DoRButtonDownEventHandler)(System.Delegate.Combine(this.doRButtonDown, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doRButtonDown = ((_DUCCDiagramEvents_DoRButtonDownEventHandler)(System.Delegate.Remove(this.doRButtonDown, value)));
            }
        }
        
        /// <summary>
        /// Stored in doRButtonUp. A handler that is also attached to DoRButtonDown stays attached
        /// there after being removed here.
        /// </summary>
        public event _DUCCDiagramEvents_DoRButtonUpEventHandler DoRButtonUp {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doRButtonUp = ((_DUCCDiagramEvents_DoRButtonUpEventHandler)(System.Delegate.Combine(this.doRButtonUp, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doRButtonUp = ((_DUCCDiagramEvents_DoRButtonUpEventHandler)(System.Delegate.Remove(this.doRButtonUp, value)));
            }
        }
        
        /// <summary>
        /// Typed with the DoSize delegate. It is distinct from the doSizeCanvas field, which has
        /// its own delegate type.
        /// </summary>
        public event _DUCCDiagramEvents_DoSizeEventHandler DoSize {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doSize = ((_DUCCDiagramEvents_DoSizeEventHandler)(System.Delegate.Combine(this.doSize, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doSize = ((_DUCCDiagramEvents_DoSizeEventHandler)(System.Delegate.Remove(this.doSize, value)));
            }
        }
        
        /// <summary>
        /// Typed with the DoContextMenu delegate. The onContextClickBackground, onContextClickLink
        /// and onContextClickShape fields use other delegate types, and this accessor pair updates
        /// only doContextMenu.
        /// </summary>
        public event _DUCCDiagramEvents_DoContextMenuEventHandler DoContextMenu {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.doContextMenu = ((_DUCCDiagramEvents_DoContextMenuEventHandler)(System.Delegate.Combine(this.doContextMenu, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.doContextMenu = ((_DUCCDiagramEvents_DoContextMenuEventHandler)(System.Delegate.Remove(this.doContextMenu, value)));
            }
        }
    }
}
