/*
 * Connects the diagram control's event interface to the AxRENTATODiagram wrapper. The multicaster
 * implements SolsaDex._DUCCDiagramEvents, and each member that forwards calls a matching Raise
 * method on the stored wrapper, passing that wrapper as sender. The second argument is either
 * System.EventArgs.Empty or a newly created instance of one of the argument classes declared later
 * in this file. Each of those classes is paired with a delegate type that gives handlers a typed
 * second parameter. The only mutable state is the multicaster's single wrapper reference, and
 * among the argument classes only the background-click one holds data.
 */
namespace AxSolsaDex {
    
    /// <summary>
    /// Receives the control's events through its connection point and raises the wrapper's event of
    /// the same name; events the wrapper does not declare do nothing.
    /// </summary>
    public class AxRENTATODiagramEventMulticaster : SolsaDex._DUCCDiagramEvents {
        
        /// <summary>
        /// The wrapper that every forwarding member raises on and hands over as sender. Being
        /// private and assigned only in the constructor, it cannot be retargeted after
        /// construction.
        /// </summary>
        private AxRENTATODiagram parent;
        
        /// <summary>
        /// The wrapper is stored without a null check, so a null argument fails later as a
        /// NullReferenceException when a forwarding member first dereferences parent, not here.
        /// Empty-bodied members never read parent and so never fail for this reason.
        /// </summary>
        public AxRENTATODiagramEventMulticaster(AxRENTATODiagram parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// A new argument object is allocated on every call, so nothing carries over from one
        /// notification to the next. The argument class has no fields, so a handler cannot send a
        /// result back through it. The target Raise method name contains On twice, and any rename
        /// on the wrapper must match this call exactly.
        /// </summary>
        public virtual void OnSwitchClose() {
            _DUCCDiagramEvents_OnSwitchCloseEvent onSwitchCloseEvent = new _DUCCDiagramEvents_OnSwitchCloseEvent();
            this.parent.RaiseOnOnSwitchClose(this.parent, onSwitchCloseEvent);
        }
        
        /// <summary>
        /// Follows the same pattern as OnSwitchClose: a fresh, empty argument object and the
        /// wrapper as sender. The interface member takes no parameters, so no status value reaches
        /// handlers.
        /// </summary>
        public virtual void DoStatusChange() {
            _DUCCDiagramEvents_DoStatusChangeEvent doStatusChangeEvent = new _DUCCDiagramEvents_DoStatusChangeEvent();
            this.parent.RaiseOnDoStatusChange(this.parent, doStatusChangeEvent);
        }
        
        /// <summary>
        /// Forwards System.EventArgs.Empty, a shared static instance, instead of a typed argument.
        /// The same holds for the point and anchor moves that follow, so their handlers receive the
        /// plain EventArgs type.
        /// </summary>
        public virtual void AfterSizePoint() {
            this.parent.RaiseOnAfterSizePoint(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterMoveLinkPoint() {
            this.parent.RaiseOnAfterMoveLinkPoint(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterMoveCenterPoint() {
            this.parent.RaiseOnAfterMoveCenterPoint(this.parent, System.EventArgs.Empty);
        }
        
        /// <summary>
        /// The five anchor members, from AfterMoveAnchor to AfterMoveFiveAnchor, differ only in
        /// which Raise method they call. None of them passes which anchor moved or where it moved
        /// to.
        /// </summary>
        public virtual void AfterMoveAnchor() {
            this.parent.RaiseOnAfterMoveAnchor(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterMoveSecondAnchor() {
            this.parent.RaiseOnAfterMoveSecondAnchor(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterMoveThirdAnchor() {
            this.parent.RaiseOnAfterMoveThirdAnchor(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterMoveFourAnchor() {
            this.parent.RaiseOnAfterMoveFourAnchor(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterMoveFiveAnchor() {
            this.parent.RaiseOnAfterMoveFiveAnchor(this.parent, System.EventArgs.Empty);
        }
        
        /// <summary>
        /// Adding or deleting a point also forwards EventArgs.Empty. AfterAddShape, further down,
        /// builds a typed argument object instead.
        /// </summary>
        public virtual void AfterAddPoint() {
            this.parent.RaiseOnAfterAddPoint(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterDeletePoint() {
            this.parent.RaiseOnAfterDeletePoint(this.parent, System.EventArgs.Empty);
        }
        
        /// <summary>
        /// Pairs with BeforeRemoveShape below. This after-notification passes EventArgs.Empty,
        /// while the before-notification passes a _DUCCDiagramEvents_BeforeRemoveShapeEvent, and
        /// neither one identifies the shape.
        /// </summary>
        public virtual void AfterRemoveShape() {
            this.parent.RaiseOnAfterRemoveShape(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterResizeShape() {
            this.parent.RaiseOnAfterResizeShape(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void AfterRotateShape() {
            this.parent.RaiseOnAfterRotateShape(this.parent, System.EventArgs.Empty);
        }
        
        /// <summary>
        /// Builds a typed argument object, but _DUCCDiagramEvents_AfterAddShapeEvent declares no
        /// members. A handler therefore learns nothing through e beyond the fact that the call
        /// happened.
        /// </summary>
        public virtual void AfterAddShape() {
            _DUCCDiagramEvents_AfterAddShapeEvent afterAddShapeEvent = new _DUCCDiagramEvents_AfterAddShapeEvent();
            this.parent.RaiseOnAfterAddShape(this.parent, afterAddShapeEvent);
        }
        
        /// <summary>
        /// Each Before member here returns void and passes an argument object with no fields.
        /// Nothing a handler does to e can flow back to whoever called the interface member.
        /// </summary>
        public virtual void BeforeRemoveShape() {
            _DUCCDiagramEvents_BeforeRemoveShapeEvent beforeRemoveShapeEvent = new _DUCCDiagramEvents_BeforeRemoveShapeEvent();
            this.parent.RaiseOnBeforeRemoveShape(this.parent, beforeRemoveShapeEvent);
        }
        
        public virtual void ActionDone() {
            _DUCCDiagramEvents_ActionDoneEvent actionDoneEvent = new _DUCCDiagramEvents_ActionDoneEvent();
            this.parent.RaiseOnActionDone(this.parent, actionDoneEvent);
        }
        
        /// <summary>
        /// Same construction as BeforeRemoveShape, with its own argument type and its own Raise
        /// method.
        /// </summary>
        public virtual void BeforeDragShape() {
            _DUCCDiagramEvents_BeforeDragShapeEvent beforeDragShapeEvent = new _DUCCDiagramEvents_BeforeDragShapeEvent();
            this.parent.RaiseOnBeforeDragShape(this.parent, beforeDragShapeEvent);
        }
        
        public virtual void BeforeShapeDrop() {
            _DUCCDiagramEvents_BeforeShapeDropEvent beforeShapeDropEvent = new _DUCCDiagramEvents_BeforeShapeDropEvent();
            this.parent.RaiseOnBeforeShapeDrop(this.parent, beforeShapeDropEvent);
        }
        
        /// <summary>
        /// This is separate from BeforeRemoveShape above. Each calls its own Raise method with its
        /// own argument class, so a change to one does not affect the other.
        /// </summary>
        public virtual void BeforeDeleteShape() {
            _DUCCDiagramEvents_BeforeDeleteShapeEvent beforeDeleteShapeEvent = new _DUCCDiagramEvents_BeforeDeleteShapeEvent();
            this.parent.RaiseOnBeforeDeleteShape(this.parent, beforeDeleteShapeEvent);
        }
        
        /// <summary>
        /// The four link members, from here to BeforeLinkCreated, share one shape: a new empty
        /// argument, the wrapper as sender, and a distinct Raise method for each.
        /// </summary>
        public virtual void BeforeChangeLinkPort() {
            _DUCCDiagramEvents_BeforeChangeLinkPortEvent beforeChangeLinkPortEvent = new _DUCCDiagramEvents_BeforeChangeLinkPortEvent();
            this.parent.RaiseOnBeforeChangeLinkPort(this.parent, beforeChangeLinkPortEvent);
        }
        
        public virtual void BeforeLinkAdded() {
            _DUCCDiagramEvents_BeforeLinkAddedEvent beforeLinkAddedEvent = new _DUCCDiagramEvents_BeforeLinkAddedEvent();
            this.parent.RaiseOnBeforeLinkAdded(this.parent, beforeLinkAddedEvent);
        }
        
        public virtual void BeforeDrawLink() {
            _DUCCDiagramEvents_BeforeDrawLinkEvent beforeDrawLinkEvent = new _DUCCDiagramEvents_BeforeDrawLinkEvent();
            this.parent.RaiseOnBeforeDrawLink(this.parent, beforeDrawLinkEvent);
        }
        
        /// <summary>
        /// BeforeLinkCreated forwards to the wrapper, while DoBeforeLinkCreated near the end has an
        /// empty body. They are separate interface members.
        /// </summary>
        public virtual void BeforeLinkCreated() {
            _DUCCDiagramEvents_BeforeLinkCreatedEvent beforeLinkCreatedEvent = new _DUCCDiagramEvents_BeforeLinkCreatedEvent();
            this.parent.RaiseOnBeforeLinkCreated(this.parent, beforeLinkCreatedEvent);
        }
        
        /// <summary>
        /// The interface member takes no arguments and returns nothing. The
        /// _DUCCDiagramEvents_AllowEditingEvent passed on has no field, so it cannot carry a
        /// decision in either direction.
        /// </summary>
        public virtual void AllowEditing() {
            _DUCCDiagramEvents_AllowEditingEvent allowEditingEvent = new _DUCCDiagramEvents_AllowEditingEvent();
            this.parent.RaiseOnAllowEditing(this.parent, allowEditingEvent);
        }
        
        /// <summary>
        /// DocModified and SetModifiedFlag, further down, both forward EventArgs.Empty but call
        /// different Raise methods on the wrapper.
        /// </summary>
        public virtual void DocModified() {
            this.parent.RaiseOnDocModified(this.parent, System.EventArgs.Empty);
        }
        
        /// <summary>
        /// No text is forwarded, because the interface member has no parameter and the argument
        /// class has no field.
        /// </summary>
        public virtual void AfterTextEnter() {
            _DUCCDiagramEvents_AfterTextEnterEvent afterTextEnterEvent = new _DUCCDiagramEvents_AfterTextEnterEvent();
            this.parent.RaiseOnAfterTextEnter(this.parent, afterTextEnterEvent);
        }
        
        public virtual void ButtonClicked() {
            _DUCCDiagramEvents_ButtonClickedEvent buttonClickedEvent = new _DUCCDiagramEvents_ButtonClickedEvent();
            this.parent.RaiseOnButtonClicked(this.parent, buttonClickedEvent);
        }
        
        public virtual void InitLinkShape() {
            _DUCCDiagramEvents_InitLinkShapeEvent initLinkShapeEvent = new _DUCCDiagramEvents_InitLinkShapeEvent();
            this.parent.RaiseOnInitLinkShape(this.parent, initLinkShapeEvent);
        }
        
        /// <summary>
        /// Here the wrapper's Raise method name ends in Event, as it also does for DoEditSpot and
        /// SetModifiedFlag. All three forward EventArgs.Empty.
        /// </summary>
        public virtual void DoShowProtDlg() {
            this.parent.RaiseOnDoShowProtDlgEvent(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void BeforeDrawToImage() {
            _DUCCDiagramEvents_BeforeDrawToImageEvent beforeDrawToImageEvent = new _DUCCDiagramEvents_BeforeDrawToImageEvent();
            this.parent.RaiseOnBeforeDrawToImage(this.parent, beforeDrawToImageEvent);
        }
        
        /// <summary>
        /// Of the shape double-click members, this one is forwarded. DoubleClickOnShape and
        /// OnDblClickOnShape further down have empty bodies.
        /// </summary>
        public virtual void BeforeDoubleClickOnShape() {
            _DUCCDiagramEvents_BeforeDoubleClickOnShapeEvent beforeDoubleClickOnShapeEvent = new _DUCCDiagramEvents_BeforeDoubleClickOnShapeEvent();
            this.parent.RaiseOnBeforeDoubleClickOnShape(this.parent, beforeDoubleClickOnShapeEvent);
        }
        
        /// <summary>
        /// Counterpart of OnSwitchClose at the top, with the same doubled On in the Raise method
        /// name.
        /// </summary>
        public virtual void OnSwitchOpen() {
            _DUCCDiagramEvents_OnSwitchOpenEvent onSwitchOpenEvent = new _DUCCDiagramEvents_OnSwitchOpenEvent();
            this.parent.RaiseOnOnSwitchOpen(this.parent, onSwitchOpenEvent);
        }
        
        /// <summary>
        /// From here through DoDrawRoundRect, every member has an empty body: a call returns at
        /// once, nothing is raised, and parent is not read. To forward one, call a Raise method on
        /// parent as the members above do; because the members are virtual, a subclass can also
        /// override them.
        /// </summary>
        public virtual void DoDrawCloseBezier() {
        }
        
        public virtual void DoDrawBezierLine() {
        }
        
        public virtual void DoDrawStatic() {
        }
        
        public virtual void DoDrawButton() {
        }
        
        public virtual void DoDrawImage() {
        }
        
        public virtual void DoDrawPort() {
        }
        
        public virtual void DrawCustomRect() {
        }
        
        public virtual void DoDrawLinkNormal() {
        }
        
        public virtual void DoDrawLinkUpRight() {
        }
        
        public virtual void DoDrawCornerLink() {
        }
        
        public virtual void DoDrawBezierLink() {
        }
        
        public virtual void DoRotate() {
        }
        
        public virtual void RotateAngle() {
        }
        
        public virtual void DoCmdAutoPan() {
        }
        
        public virtual void DoInitialUpdate() {
        }
        
        public virtual void DoSizeCanvas() {
        }
        
        public virtual void DoInitCreateShape() {
        }
        
        public virtual void DoReadData() {
        }
        
        public virtual void DoWriteData() {
        }
        
        public virtual void DoExport() {
        }
        
        public virtual void DoUndo() {
        }
        
        public virtual void DoRedo() {
        }
        
        public virtual void DoCut() {
        }
        
        public virtual void DoCopy() {
        }
        
        public virtual void DoPaste() {
        }
        
        public virtual void DoClear() {
        }
        
        public virtual void DoClearAll() {
        }
        
        public virtual void DoSelectAll() {
        }
        
        public virtual void DoSetShowGrid() {
        }
        
        public virtual void DoGridPropChange() {
        }
        
        public virtual void DoSetDesignMode() {
        }
        
        public virtual void DoSetSnapToGrid() {
        }
        
        public virtual void DoSetGlueToHandle() {
        }
        
        public virtual void DoSetShowPort() {
        }
        
        /// <summary>
        /// The zoom members are likewise empty, so zoom requests reaching this class produce no
        /// call on the wrapper.
        /// </summary>
        public virtual void DoZoomPercent() {
        }
        
        public virtual void DoZoomIn() {
        }
        
        public virtual void DoZoomOut() {
        }
        
        public virtual void DoZoomToFitPage() {
        }
        
        public virtual void DoZoomToFitPageHeight() {
        }
        
        public virtual void DoZoomToFitPageWidth() {
        }
        
        public virtual void DoZoomToFitSelect() {
        }
        
        public virtual void DoZoomToRect() {
        }
        
        public virtual void DoZoomToSelection() {
        }
        
        /// <summary>
        /// The dialog members are empty too; returning with no action is this class's entire
        /// response to them.
        /// </summary>
        public virtual void DoShowHeaderAndFooterDlg() {
        }
        
        public virtual void DoShowTextDlg() {
        }
        
        public virtual void DoShowBulletsDlg() {
        }
        
        public virtual void DoShowFillDlg() {
        }
        
        public virtual void DoShowShadowDlg() {
        }
        
        public virtual void DoShowEventDlg() {
        }
        
        public virtual void DoShowCustomDlg() {
        }
        
        public virtual void DoDrawSelect() {
        }
        
        public virtual void DoDrawLine() {
        }
        
        public virtual void DoDrawArrowLine() {
        }
        
        public virtual void DoDrawCrossLine() {
        }
        
        public virtual void DoDrawArrowBezierLine() {
        }
        
        public virtual void DoDrawDimLine() {
        }
        
        public virtual void DoDrawFreeLine() {
        }
        
        public virtual void DoDrawFreeCloseLine() {
        }
        
        public virtual void DoDrawPolyLine() {
        }
        
        public virtual void DoDrawPolygon() {
        }
        
        public virtual void DoDrawEllipse() {
        }
        
        public virtual void DoDrawRectangle() {
        }
        
        public virtual void DoDrawRoundRect() {
        }
        
        /// <summary>
        /// Forwarding starts again here after the empty drawing and command members above.
        /// Edit-spot and modified-flag notifications reach the wrapper with EventArgs.Empty.
        /// </summary>
        public virtual void DoEditSpot() {
            this.parent.RaiseOnDoEditSpotEvent(this.parent, System.EventArgs.Empty);
        }
        
        public virtual void SetModifiedFlag() {
            this.parent.RaiseOnSetModifiedFlagEvent(this.parent, System.EventArgs.Empty);
        }
        
        /// <summary>
        /// Hit tests forward a typed but empty object. No point and no result travel in either
        /// direction, so a handler cannot supply a hit-test answer through e.
        /// </summary>
        public virtual void DoHitTest() {
            _DUCCDiagramEvents_DoHitTestEvent doHitTestEvent = new _DUCCDiagramEvents_DoHitTestEvent();
            this.parent.RaiseOnDoHitTest(this.parent, doHitTestEvent);
        }
        
        /// <summary>
        /// Same as DoHitTest, but it calls the port-specific Raise method with its own argument
        /// class.
        /// </summary>
        public virtual void DoHitTestPort() {
            _DUCCDiagramEvents_DoHitTestPortEvent doHitTestPortEvent = new _DUCCDiagramEvents_DoHitTestPortEvent();
            this.parent.RaiseOnDoHitTestPort(this.parent, doHitTestPortEvent);
        }
        
        /// <summary>
        /// Forwards EventArgs.Empty. The interface member takes no device-context parameter, so
        /// none is passed on.
        /// </summary>
        public virtual void DoOnPrepareDC() {
            this.parent.RaiseOnDoOnPrepareDC(this.parent, System.EventArgs.Empty);
        }
        
        /// <summary>
        /// Each of the seven mouse members down to DoRButtonUp allocates a new argument object per
        /// call. None of those argument classes holds coordinates or button state.
        /// </summary>
        public virtual void DoLButtonDown() {
            _DUCCDiagramEvents_DoLButtonDownEvent doLButtonDownEvent = new _DUCCDiagramEvents_DoLButtonDownEvent();
            this.parent.RaiseOnDoLButtonDown(this.parent, doLButtonDownEvent);
        }
        
        public virtual void DoLButtonUp() {
            _DUCCDiagramEvents_DoLButtonUpEvent doLButtonUpEvent = new _DUCCDiagramEvents_DoLButtonUpEvent();
            this.parent.RaiseOnDoLButtonUp(this.parent, doLButtonUpEvent);
        }
        
        public virtual void DoLButtonDblClk() {
            _DUCCDiagramEvents_DoLButtonDblClkEvent doLButtonDblClkEvent = new _DUCCDiagramEvents_DoLButtonDblClkEvent();
            this.parent.RaiseOnDoLButtonDblClk(this.parent, doLButtonDblClkEvent);
        }
        
        /// <summary>
        /// Every move notification allocates one new object as well; nothing is pooled or reused.
        /// </summary>
        public virtual void DoMouseMove() {
            _DUCCDiagramEvents_DoMouseMoveEvent doMouseMoveEvent = new _DUCCDiagramEvents_DoMouseMoveEvent();
            this.parent.RaiseOnDoMouseMove(this.parent, doMouseMoveEvent);
        }
        
        public virtual void DoRButtonDblClk() {
            _DUCCDiagramEvents_DoRButtonDblClkEvent doRButtonDblClkEvent = new _DUCCDiagramEvents_DoRButtonDblClkEvent();
            this.parent.RaiseOnDoRButtonDblClk(this.parent, doRButtonDblClkEvent);
        }
        
        public virtual void DoRButtonDown() {
            _DUCCDiagramEvents_DoRButtonDownEvent doRButtonDownEvent = new _DUCCDiagramEvents_DoRButtonDownEvent();
            this.parent.RaiseOnDoRButtonDown(this.parent, doRButtonDownEvent);
        }
        
        public virtual void DoRButtonUp() {
            _DUCCDiagramEvents_DoRButtonUpEvent doRButtonUpEvent = new _DUCCDiagramEvents_DoRButtonUpEvent();
            this.parent.RaiseOnDoRButtonUp(this.parent, doRButtonUpEvent);
        }
        
        /// <summary>
        /// No size values are forwarded; the argument class is empty.
        /// </summary>
        public virtual void DoSize() {
            _DUCCDiagramEvents_DoSizeEvent doSizeEvent = new _DUCCDiagramEvents_DoSizeEvent();
            this.parent.RaiseOnDoSize(this.parent, doSizeEvent);
        }
        
        /// <summary>
        /// DoContextMenu is forwarded, while the three OnContextClick members after it have empty
        /// bodies.
        /// </summary>
        public virtual void DoContextMenu() {
            _DUCCDiagramEvents_DoContextMenuEvent doContextMenuEvent = new _DUCCDiagramEvents_DoContextMenuEvent();
            this.parent.RaiseOnDoContextMenu(this.parent, doContextMenuEvent);
        }
        
        /// <summary>
        /// The only interface member here that takes parameters. Its body is empty, so x and y are
        /// neither stored nor passed on, and no _DUCCDiagramEvents_OnContextClickBackgroundEvent is
        /// built here.
        /// </summary>
        public virtual void OnContextClickBackground(int x, int y) {
        }
        
        public virtual void OnContextClickLink() {
        }
        
        public virtual void OnContextClickShape() {
        }
        
        public virtual void DoInitShowLabel() {
        }
        
        public virtual void DoubleClickOnShape() {
        }
        
        public virtual void OnClickOnShape() {
        }
        
        public virtual void OnDblClickOnShape() {
        }
        
        /// <summary>
        /// The edit-text, edit-box and combo-box members return without raising anything on the
        /// wrapper.
        /// </summary>
        public virtual void DoAfterEditText() {
        }
        
        public virtual void DoAfterEditBoxChanged() {
        }
        
        public virtual void DoAfterComboBoxChanged() {
        }
        
        public virtual void DoBeforeLinkCreated() {
        }
        
        public virtual void DoStartLinkEvent() {
        }
    }
    
    /// <summary>
    /// Each delegate below pairs with the argument class that has the same name stem. The sender
    /// parameter is typed as object, and the forwarding members above hand the AxRENTATODiagram
    /// wrapper to the Raise methods in that position.
    /// </summary>
    public delegate void _DUCCDiagramEvents_OnSwitchCloseEventHandler(object sender, _DUCCDiagramEvents_OnSwitchCloseEvent e);
    
    public delegate void _DUCCDiagramEvents_DoStatusChangeEventHandler(object sender, _DUCCDiagramEvents_DoStatusChangeEvent e);
    
    public delegate void _DUCCDiagramEvents_AfterAddShapeEventHandler(object sender, _DUCCDiagramEvents_AfterAddShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeRemoveShapeEventHandler(object sender, _DUCCDiagramEvents_BeforeRemoveShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_ActionDoneEventHandler(object sender, _DUCCDiagramEvents_ActionDoneEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeDragShapeEventHandler(object sender, _DUCCDiagramEvents_BeforeDragShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeShapeDropEventHandler(object sender, _DUCCDiagramEvents_BeforeShapeDropEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeDeleteShapeEventHandler(object sender, _DUCCDiagramEvents_BeforeDeleteShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeChangeLinkPortEventHandler(object sender, _DUCCDiagramEvents_BeforeChangeLinkPortEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeLinkAddedEventHandler(object sender, _DUCCDiagramEvents_BeforeLinkAddedEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeDrawLinkEventHandler(object sender, _DUCCDiagramEvents_BeforeDrawLinkEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeLinkCreatedEventHandler(object sender, _DUCCDiagramEvents_BeforeLinkCreatedEvent e);
    
    public delegate void _DUCCDiagramEvents_AllowEditingEventHandler(object sender, _DUCCDiagramEvents_AllowEditingEvent e);
    
    public delegate void _DUCCDiagramEvents_AfterTextEnterEventHandler(object sender, _DUCCDiagramEvents_AfterTextEnterEvent e);
    
    public delegate void _DUCCDiagramEvents_ButtonClickedEventHandler(object sender, _DUCCDiagramEvents_ButtonClickedEvent e);
    
    public delegate void _DUCCDiagramEvents_InitLinkShapeEventHandler(object sender, _DUCCDiagramEvents_InitLinkShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeDrawToImageEventHandler(object sender, _DUCCDiagramEvents_BeforeDrawToImageEvent e);
    
    public delegate void _DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler(object sender, _DUCCDiagramEvents_BeforeDoubleClickOnShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_OnSwitchOpenEventHandler(object sender, _DUCCDiagramEvents_OnSwitchOpenEvent e);
    
    public delegate void _DUCCDiagramEvents_DoHitTestEventHandler(object sender, _DUCCDiagramEvents_DoHitTestEvent e);
    
    public delegate void _DUCCDiagramEvents_DoHitTestPortEventHandler(object sender, _DUCCDiagramEvents_DoHitTestPortEvent e);
    
    public delegate void _DUCCDiagramEvents_DoLButtonDownEventHandler(object sender, _DUCCDiagramEvents_DoLButtonDownEvent e);
    
    public delegate void _DUCCDiagramEvents_DoLButtonUpEventHandler(object sender, _DUCCDiagramEvents_DoLButtonUpEvent e);
    
    public delegate void _DUCCDiagramEvents_DoLButtonDblClkEventHandler(object sender, _DUCCDiagramEvents_DoLButtonDblClkEvent e);
    
    public delegate void _DUCCDiagramEvents_DoMouseMoveEventHandler(object sender, _DUCCDiagramEvents_DoMouseMoveEvent e);
    
    public delegate void _DUCCDiagramEvents_DoRButtonDblClkEventHandler(object sender, _DUCCDiagramEvents_DoRButtonDblClkEvent e);
    
    public delegate void _DUCCDiagramEvents_DoRButtonDownEventHandler(object sender, _DUCCDiagramEvents_DoRButtonDownEvent e);
    
    public delegate void _DUCCDiagramEvents_DoRButtonUpEventHandler(object sender, _DUCCDiagramEvents_DoRButtonUpEvent e);
    
    public delegate void _DUCCDiagramEvents_DoSizeEventHandler(object sender, _DUCCDiagramEvents_DoSizeEvent e);
    
    public delegate void _DUCCDiagramEvents_DoContextMenuEventHandler(object sender, _DUCCDiagramEvents_DoContextMenuEvent e);
    
    /// <summary>
    /// The only delegate whose argument class carries data: the x and y fields declared further
    /// down.
    /// </summary>
    public delegate void _DUCCDiagramEvents_OnContextClickBackgroundEventHandler(object sender, _DUCCDiagramEvents_OnContextClickBackgroundEvent e);
    
    public delegate void _DUCCDiagramEvents_OnContextClickLinkEventHandler(object sender, _DUCCDiagramEvents_OnContextClickLinkEvent e);
    
    public delegate void _DUCCDiagramEvents_OnContextClickShapeEventHandler(object sender, _DUCCDiagramEvents_OnContextClickShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_DoInitShowLabelEventHandler(object sender, _DUCCDiagramEvents_DoInitShowLabelEvent e);
    
    public delegate void _DUCCDiagramEvents_DoubleClickOnShapeEventHandler(object sender, _DUCCDiagramEvents_DoubleClickOnShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_OnClickOnShapeEventHandler(object sender, _DUCCDiagramEvents_OnClickOnShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_OnDblClickOnShapeEventHandler(object sender, _DUCCDiagramEvents_OnDblClickOnShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_DoAfterEditTextEventHandler(object sender, _DUCCDiagramEvents_DoAfterEditTextEvent e);
    
    public delegate void _DUCCDiagramEvents_DoAfterEditBoxChangedEventHandler(object sender, _DUCCDiagramEvents_DoAfterEditBoxChangedEvent e);
    
    public delegate void _DUCCDiagramEvents_DoAfterComboBoxChangedEventHandler(object sender, _DUCCDiagramEvents_DoAfterComboBoxChangedEvent e);
    
    public delegate void _DUCCDiagramEvents_DoBeforeLinkCreatedEventHandler(object sender, _DUCCDiagramEvents_DoBeforeLinkCreatedEvent e);
    
    public delegate void _DUCCDiagramEvents_DoStartLinkEventEventHandler(object sender, _DUCCDiagramEvents_DoStartLinkEventEvent e);
    
    public delegate void _DUCCDiagramEvents_RotateAngleEventHandler(object sender, _DUCCDiagramEvents_RotateAngleEvent e);
    
    public delegate void _DUCCDiagramEvents_DoSizeCanvasEventHandler(object sender, _DUCCDiagramEvents_DoSizeCanvasEvent e);
    
    public delegate void _DUCCDiagramEvents_DoInitCreateShapeEventHandler(object sender, _DUCCDiagramEvents_DoInitCreateShapeEvent e);
    
    public delegate void _DUCCDiagramEvents_DoWriteDataEventHandler(object sender, _DUCCDiagramEvents_DoWriteDataEvent e);
    
    public delegate void _DUCCDiagramEvents_DoZoomPercentEventHandler(object sender, _DUCCDiagramEvents_DoZoomPercentEvent e);
    
    public delegate void _DUCCDiagramEvents_DoZoomToRectEventHandler(object sender, _DUCCDiagramEvents_DoZoomToRectEvent e);
    
    /// <summary>
    /// None of these argument classes declares members, so every instance of a class is
    /// interchangeable. A handler can neither read event details from e nor return a value in it;
    /// each class only gives its delegate a distinct parameter type.
    /// </summary>
    public class _DUCCDiagramEvents_OnSwitchCloseEvent {
    }
    
    public class _DUCCDiagramEvents_DoStatusChangeEvent {
    }
    
    public class _DUCCDiagramEvents_AfterAddShapeEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeRemoveShapeEvent {
    }
    
    public class _DUCCDiagramEvents_ActionDoneEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeDragShapeEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeShapeDropEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeDeleteShapeEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeChangeLinkPortEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeLinkAddedEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeDrawLinkEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeLinkCreatedEvent {
    }
    
    public class _DUCCDiagramEvents_AllowEditingEvent {
    }
    
    public class _DUCCDiagramEvents_AfterTextEnterEvent {
    }
    
    public class _DUCCDiagramEvents_ButtonClickedEvent {
    }
    
    public class _DUCCDiagramEvents_InitLinkShapeEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeDrawToImageEvent {
    }
    
    public class _DUCCDiagramEvents_BeforeDoubleClickOnShapeEvent {
    }
    
    public class _DUCCDiagramEvents_OnSwitchOpenEvent {
    }
    
    public class _DUCCDiagramEvents_DoHitTestEvent {
    }
    
    public class _DUCCDiagramEvents_DoHitTestPortEvent {
    }
    
    public class _DUCCDiagramEvents_DoLButtonDownEvent {
    }
    
    public class _DUCCDiagramEvents_DoLButtonUpEvent {
    }
    
    public class _DUCCDiagramEvents_DoLButtonDblClkEvent {
    }
    
    public class _DUCCDiagramEvents_DoMouseMoveEvent {
    }
    
    public class _DUCCDiagramEvents_DoRButtonDblClkEvent {
    }
    
    public class _DUCCDiagramEvents_DoRButtonDownEvent {
    }
    
    public class _DUCCDiagramEvents_DoRButtonUpEvent {
    }
    
    public class _DUCCDiagramEvents_DoSizeEvent {
    }
    
    public class _DUCCDiagramEvents_DoContextMenuEvent {
    }
    
    /// <summary>
    /// The one argument class with data. It has two public, writable int fields and no
    /// parameterless constructor, so a position must be supplied; for example, new(15, 40) gives x
    /// 15 and y 40.
    /// </summary>
    public class _DUCCDiagramEvents_OnContextClickBackgroundEvent {
        
        /// <summary>
        /// These are public fields, not properties, so any code holding the instance can overwrite
        /// them, and that change is seen by everyone sharing the same instance.
        /// </summary>
        public int x;
        public int y;
        
        /// <summary>
        /// Copies both ints exactly as given, with no range check. For example, (-5, 300) stores x
        /// -5 and y 300.
        /// </summary>
        public _DUCCDiagramEvents_OnContextClickBackgroundEvent(int x, int y) {
            this.x = x;
            this.y = y;
        }
    }
    
    public class _DUCCDiagramEvents_OnContextClickLinkEvent {
    }
    
    public class _DUCCDiagramEvents_OnContextClickShapeEvent {
    }
    
    public class _DUCCDiagramEvents_DoInitShowLabelEvent {
    }
    
    public class _DUCCDiagramEvents_DoubleClickOnShapeEvent {
    }
    
    public class _DUCCDiagramEvents_OnClickOnShapeEvent {
    }
    
    public class _DUCCDiagramEvents_OnDblClickOnShapeEvent {
    }
    
    public class _DUCCDiagramEvents_DoAfterEditTextEvent {
    }
    
    public class _DUCCDiagramEvents_DoAfterEditBoxChangedEvent {
    }
    
    public class _DUCCDiagramEvents_DoAfterComboBoxChangedEvent {
    }
    
    public class _DUCCDiagramEvents_DoBeforeLinkCreatedEvent {
    }
    
    public class _DUCCDiagramEvents_DoStartLinkEventEvent {
    }
    
    public class _DUCCDiagramEvents_RotateAngleEvent {
    }
    
    public class _DUCCDiagramEvents_DoSizeCanvasEvent {
    }
    
    public class _DUCCDiagramEvents_DoInitCreateShapeEvent {
    }
    
    public class _DUCCDiagramEvents_DoWriteDataEvent {
    }
    
    public class _DUCCDiagramEvents_DoZoomPercentEvent {
    }
    
    public class _DUCCDiagramEvents_DoZoomToRectEvent {
    }
}
