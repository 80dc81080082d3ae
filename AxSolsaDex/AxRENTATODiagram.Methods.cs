/*
 * Forwards calls to the diagram control held in ocx and turns the control's callbacks into .NET
 * events. Every public method checks ocx first, throwing InvalidActiveXStateException while it is
 * null, then passes its arguments through and returns the control's result unchanged. ocx is set
 * by AttachInterfaces on AxHost's Windows path, or elsewhere by CreateHandle, which builds the
 * control from a type named in App.config. CreateSink or CreateHandle then advises an
 * AxRENTATODiagramEventMulticaster on the control's event interface, and that multicaster calls
 * the internal RaiseOn methods.
 */
namespace AxSolsaDex {
    
    public partial class AxRENTATODiagram {
        
        public virtual void OnNewFile() {
            // ocx is null until the control is attached. It also stays null when the cast in
            // AttachInterfaces fails, because that failure is swallowed. A call in either state
            // ends here instead of in a NullReferenceException inside the forwarding call.
            if ((this.ocx == null)) {
                // The exception records this method's own name and MethodInvoke, so its message
                // points at the call that came too early. Each method below passes its own name in
                // the same way.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OnNewFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Nothing here catches exceptions, so any exception the control throws during the call
            // reaches the caller directly. The same holds for every forwarder in this class.
            this.ocx.OnNewFile();
        }
        
        public virtual void ShowOpenFileDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowOpenFileDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowOpenFileDialog();
        }
        
        public virtual void ShowTemplateOpenDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTemplateOpenDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowTemplateOpenDialog();
        }
        
        public virtual void ShowSaveFileDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowSaveFileDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowSaveFileDialog();
        }
        
        public virtual void ShowSaveTemplateDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowSaveTemplateDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowSaveTemplateDialog();
        }
        
        /// <summary>
        /// Takes no target and returns nothing. Any choice of destination or format is left
        /// entirely to the control.
        /// </summary>
        public virtual void Export() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Export", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Export();
        }
        
        public virtual void DoShowHeaderAndFooterDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowHeaderAndFooterDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowHeaderAndFooterDlg();
        }
        
        public virtual void DoPageSetup() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoPageSetup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoPageSetup();
        }
        
        public virtual void DoVCPrintPreview() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoVCPrintPreview", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoVCPrintPreview();
        }
        
        public virtual void PrintDraw() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintDraw", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PrintDraw();
        }
        
        /// <summary>
        /// The wrapper keeps no history of its own. Undo and Redo go straight through, so their
        /// effect depends wholly on the state the control holds.
        /// </summary>
        public virtual void Undo() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Undo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Undo();
        }
        
        public virtual void Redo() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Redo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Redo();
        }
        
        /// <summary>
        /// Cut, Paste, Copy and Clear take no arguments and return nothing. The data they act on
        /// stays inside the control, and the caller gets no result to confirm any effect.
        /// </summary>
        public virtual void Cut() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Cut", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Cut();
        }
        
        public virtual void Paste() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Paste", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Paste();
        }
        
        public virtual void Copy() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Copy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Copy();
        }
        
        public virtual void Clear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Clear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        
        public virtual void SelectAll() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectAll", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SelectAll();
        }
        
        public virtual void ClearAll() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearAll", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearAll();
        }
        
        public virtual void DoShowPagePropDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowPagePropDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowPagePropDlg();
        }
        
        public virtual void ShowPanWindow(bool bShow) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowPanWindow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowPanWindow(bShow);
        }
        
        /// <summary>
        /// Reads the mode from the control on every call. Nothing is cached in the wrapper, so the
        /// result reflects SetDesignMode calls and any change the control makes itself.
        /// </summary>
        public virtual bool GetDesignMode() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDesignMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDesignMode();
        }
        
        public virtual void SetDesignMode(bool bMode) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDesignMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetDesignMode(bMode);
        }
        
        /// <summary>
        /// IsToolBoxVisible and ShowToolBoxWindow both defer to the control, so a value set through
        /// ShowToolBoxWindow is seen here only as the control reports it.
        /// </summary>
        public virtual bool IsToolBoxVisible() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsToolBoxVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsToolBoxVisible();
        }
        
        public virtual void ShowToolBoxWindow(bool bShow) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowToolBoxWindow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowToolBoxWindow(bShow);
        }
        
        /// <summary>
        /// nZoom reaches the control unchecked, so any int, zero or negative included, is for the
        /// control to accept or reject. ZoomIn and ZoomOut below take no step size, which leaves
        /// the increment to the control as well.
        /// </summary>
        public virtual void SetZoomPercent(int nZoom) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetZoomPercent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetZoomPercent(nZoom);
        }
        
        public virtual void ZoomOut() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZoomOut", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ZoomOut();
        }
        
        public virtual void ZoomIn() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZoomIn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ZoomIn();
        }
        
        public virtual void ZoomToFitPage() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZoomToFitPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ZoomToFitPage();
        }
        
        public virtual void ZoomToFitPageWidth() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZoomToFitPageWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ZoomToFitPageWidth();
        }
        
        public virtual void ZoomToFitPageHeight() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZoomToFitPageHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ZoomToFitPageHeight();
        }
        
        public virtual void ZoomToFitSelect() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZoomToFitSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ZoomToFitSelect();
        }
        
        public virtual void DoZoomWithinRect() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoZoomWithinRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoZoomWithinRect();
        }
        
        /// <summary>
        /// Like GetDesignMode, this reads the flag from the control on each call rather than
        /// keeping a copy next to SetShowGrid.
        /// </summary>
        public virtual bool GetShowGrid() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetShowGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetShowGrid();
        }
        
        public virtual void SetShowGrid(bool bGrid) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShowGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetShowGrid(bGrid);
        }
        
        public virtual void OnGridProp() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OnGridProp", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.OnGridProp();
        }
        
        public virtual void DoShowCompsSelectDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowCompsSelectDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowCompsSelectDlg();
        }
        
        public virtual void DoEditSpot() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoEditSpot", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoEditSpot();
        }
        
        /// <summary>
        /// Group, UnGroup, DoMakeSubgraph and UnGroupSubgraph take no shape list, so they can act
        /// only on what the control itself already holds, such as its current selection.
        /// </summary>
        public virtual void Group() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Group", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Group();
        }
        
        public virtual void UnGroup() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnGroup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UnGroup();
        }
        
        public virtual void DoMakeSubgraph() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoMakeSubgraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoMakeSubgraph();
        }
        
        public virtual void UnGroupSubgraph() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnGroupSubgraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UnGroupSubgraph();
        }
        
        public virtual void DoRotate() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoRotate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoRotate();
        }
        
        public virtual void DoRotateLeft() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoRotateLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoRotateLeft();
        }
        
        public virtual void DoRotateRight() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoRotateRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoRotateRight();
        }
        
        public virtual void DoFlipHorz() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoFlipHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoFlipHorz();
        }
        
        public virtual void DoFlipVert() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoFlipVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoFlipVert();
        }
        
        public virtual void DoMoveFront() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoMoveFront", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoMoveFront();
        }
        
        public virtual void DoMoveBack() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoMoveBack", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoMoveBack();
        }
        
        public virtual void DoMoveForward() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoMoveForward", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoMoveForward();
        }
        
        public virtual void DoMoveBackward() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoMoveBackward", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoMoveBackward();
        }
        
        public virtual void DoAlignLeft() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignLeft();
        }
        
        public virtual void DoAlignCenter() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignCenter", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignCenter();
        }
        
        public virtual void DoAlignRight() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignRight();
        }
        
        public virtual void DoAlignTop() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignTop();
        }
        
        public virtual void DoAlignVcenter() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignVcenter", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignVcenter();
        }
        
        public virtual void DoAlignBottom() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignBottom();
        }
        
        public virtual void DoSizeWidth() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoSizeWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoSizeWidth();
        }
        
        public virtual void DoSizeHeight() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoSizeHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoSizeHeight();
        }
        
        public virtual void DoSizeAll() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoSizeAll", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoSizeAll();
        }
        
        public virtual void DoAlignInviewHor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignInviewHor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignInviewHor();
        }
        
        public virtual void DoAlignInviewVer() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoAlignInviewVer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoAlignInviewVer();
        }
        
        public virtual void DoSpaceAcross() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoSpaceAcross", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoSpaceAcross();
        }
        
        public virtual void DoSpaceDown() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoSpaceDown", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoSpaceDown();
        }
        
        /// <summary>
        /// The four nudge calls carry no distance, so each call moves by whatever step the control
        /// applies. Moving by n steps takes n calls.
        /// </summary>
        public virtual void DoCmdNudgeleft() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoCmdNudgeleft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoCmdNudgeleft();
        }
        
        public virtual void DoCmdNudgeright() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoCmdNudgeright", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoCmdNudgeright();
        }
        
        public virtual void DoCmdNudgetop() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoCmdNudgetop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoCmdNudgetop();
        }
        
        public virtual void DoCmdNudgebottom() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoCmdNudgebottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoCmdNudgebottom();
        }
        
        public virtual void DoTabOrder() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoTabOrder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoTabOrder();
        }
        
        /// <summary>
        /// Each dialog forwarder returns void, so the caller cannot tell from the return value
        /// whether the dialog was confirmed or cancelled.
        /// </summary>
        public virtual void DoShowTextDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowTextDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowTextDlg();
        }
        
        public virtual void DoShowBulletsDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowBulletsDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowBulletsDlg();
        }
        
        public virtual void DoShowLineDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowLineDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowLineDlg();
        }
        
        public virtual void DoShowProtDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowProtDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowProtDlg();
        }
        
        public virtual void DoShowFillDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowFillDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowFillDlg();
        }
        
        public virtual void DoShowShadowDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowShadowDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowShadowDlg();
        }
        
        public virtual void DoShowEventDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowEventDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowEventDlg();
        }
        
        public virtual void DoShowKeyDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowKeyDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowKeyDlg();
        }
        
        public virtual void DoShowPosAndSizeDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowPosAndSizeDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowPosAndSizeDlg();
        }
        
        public virtual void DoShowCustomDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowCustomDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowCustomDlg();
        }
        
        public virtual void ShowColorThemeDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowColorThemeDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowColorThemeDlg();
        }
        
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// Coordinates and the short type code pass through unchanged. The returned int is the
        /// control's own value, given back without any check, so whatever it signals, including a
        /// failure, is defined by the control.
        /// </summary>
        public virtual int AddSimplePathShape(int xStart, int yStart, int xEnd, int yEnd, short nType) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddSimplePathShape", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddSimplePathShape(xStart, yStart, xEnd, yEnd, nType);
        }
        
        /// <summary>
        /// lpszFileName is passed as given, null included, and the wrapper neither opens nor checks
        /// the file. Arguments go in the order type, left, top, right, bottom, whereas
        /// AddSimplePathShape puts its type last.
        /// </summary>
        public virtual int AddShapeByType(int nType, int xLeft, int yTop, int xRight, int yBottom, string lpszFileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddShapeByType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddShapeByType(nType, xLeft, yTop, xRight, yBottom, lpszFileName);
        }
        
        /// <summary>
        /// MPreparePtAry, MAddPtToAry and AddPolylineShape keep no point list in the wrapper. Each
        /// is forwarded the moment it is called, so the caller must keep any order these calls
        /// need, and only the control can enforce it.
        /// </summary>
        public virtual void MPreparePtAry() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MPreparePtAry", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MPreparePtAry();
        }
        
        /// <summary>
        /// A point travels as two separate ints, one call per point. For example, a polyline of
        /// three points takes three calls here.
        /// </summary>
        public virtual void MAddPtToAry(int xPoint, int yPoint) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MAddPtToAry", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MAddPtToAry(xPoint, yPoint);
        }
        
        /// <summary>
        /// Takes no coordinates of its own, only the caption string, which is forwarded unchanged
        /// and may be null.
        /// </summary>
        public virtual int AddPolylineShape(string strCaption) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPolylineShape", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddPolylineShape(strCaption);
        }
        
        /// <summary>
        /// The four edges go through in left, top, right, bottom order, the same order
        /// AddEllipseShape uses, so switching between the two needs no reordering of arguments.
        /// </summary>
        public virtual int AddRectShape(int xLeft, int xTop, int xRight, int xBottom, string lpszCaption) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddRectShape", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddRectShape(xLeft, xTop, xRight, xBottom, lpszCaption);
        }
        
        /// <summary>
        /// The shape int and both scale factors pass through unchanged. No range check on xScale or
        /// yScale is made here, so values such as 0.5, 1.5 or negatives all reach the control.
        /// </summary>
        public virtual int AddDefaultPort(int portsshape, double xScale, double yScale) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddDefaultPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddDefaultPort(portsshape, xScale, yScale);
        }
        
        public virtual int AddEllipseShape(int xLeft, int xTop, int xRight, int xBottom, string lpszCaption) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddEllipseShape", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddEllipseShape(xLeft, xTop, xRight, xBottom, lpszCaption);
        }
        
        /// <summary>
        /// The two port ints go through as given. The wrapper checks neither that they differ nor
        /// that they exist, and it returns the control's int unchanged.
        /// </summary>
        public virtual int ConnectWithTwoPorts(int portFirst, int portSecond) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectWithTwoPorts", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConnectWithTwoPorts(portFirst, portSecond);
        }
        
        /// <summary>
        /// crValue is a plain int, so the caller must pack the colour into the int form the control
        /// reads. nPropID selects the property and is not checked here.
        /// </summary>
        public virtual void ChangeSingleShapeColorProp(int shape, int crValue, int nPropID) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeSingleShapeColorProp", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ChangeSingleShapeColorProp(shape, crValue, nPropID);
        }
        
        /// <summary>
        /// The three ChangeSingleShape methods differ only in the type of the value. Matching the
        /// right method to a given nPropID is the caller's job, because the wrapper sends whatever
        /// pair it receives.
        /// </summary>
        public virtual void ChangeSingleShapeStringProp(int shape, string strValue, int nPropID) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeSingleShapeStringProp", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ChangeSingleShapeStringProp(shape, strValue, nPropID);
        }
        
        public virtual void ChangeSingleShapeIntProp(int shape, int nValue, int nPropID) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeSingleShapeIntProp", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ChangeSingleShapeIntProp(shape, nValue, nPropID);
        }
        
        protected override void CreateSink() {
            try {
                // The multicaster is built with this wrapper, so the control's callbacks land in
                // the RaiseOn methods below.
                this.eventMulticaster = new AxRENTATODiagramEventMulticaster(this);
                // ConnectionPointCookie advises the multicaster on the control's
                // _DUCCDiagramEvents connection point. If construction or advising throws, the
                // empty catch swallows it: ocx stays usable, but no event reaches subscribers and
                // cookie may stay unset.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(SolsaDex._DUCCDiagramEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void DetachSink() {
            try {
                // Disconnect unadvises the multicaster so the control stops calling it. Any
                // exception is absorbed so teardown continues, including the
                // NullReferenceException raised when CreateSink never assigned cookie.
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // The cast throws if the object from GetOcx does not implement _DUCCDiagram. The
                // catch swallows that exception and ocx keeps its previous value, so later calls
                // throw InvalidActiveXStateException.
                this.ocx = ((SolsaDex._DUCCDiagram)(this.GetOcx()));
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
            // Only PlatformID.Win32NT takes AxHost's path. Every other value, Unix and MacOSX
            // included, goes through the configured type below.
            if ((System.Environment.OSVersion.Platform == System.PlatformID.Win32NT)) {
                base.CreateHandle();
                // Returning here means the configured path never runs on Win32NT, even when
                // App.config holds a matching key.
                return;
            }
            // A repeated call returns here once ocx is set, so no second control is created and
            // the multicaster is not advised a second time.
            if ((this.ocx != null)) {
                return;
            }
            // Reads the ClsidAttribute from the runtime type. Its string is then used as the
            // appSettings key exactly as written, so the key in App.config must match it character
            // for character.
            string clsid = ((System.Windows.Forms.AxHost.ClsidAttribute)(System.Attribute.GetCustomAttribute(this.GetType(), typeof(System.Windows.Forms.AxHost.ClsidAttribute)))).Value;
            // With throwOnError true, Type.GetType throws when the configured name resolves to no
            // type, and it rejects the null name that a missing key produces. Either way the
            // exception leaves CreateHandle. The value is a type name such as Namespace.TypeName,
            // AssemblyName, and the type needs a public parameterless constructor.
            object control = System.Activator.CreateInstance(System.Type.GetType(System.Configuration.ConfigurationManager.AppSettings[clsid], true));
            // This cast throws InvalidCastException when the type does not implement _DUCCDiagram,
            // and nothing here catches it. ocx is set before the event wiring, so if a later step
            // throws, a repeated call still returns at the check above.
            this.ocx = ((SolsaDex._DUCCDiagram)(control));
            this.eventMulticaster = new AxRENTATODiagramEventMulticaster(this);
            // The GUID attribute of the event interface gives the IID that FindConnectionPoint
            // looks up. CreateSink names the same interface on the Windows path.
            System.Guid eventsGuid = typeof(SolsaDex._DUCCDiagramEvents).GUID;
            // The created object must also implement IConnectionPointContainer; otherwise the cast
            // on the next line throws before anything is advised.
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint;
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(control)).FindConnectionPoint(ref eventsGuid, out connectionPoint);
            int adviseCookie;
            // Advise registers the multicaster, so the control's callbacks reach this wrapper's
            // RaiseOn methods on this path too.
            connectionPoint.Advise(this.eventMulticaster, out adviseCookie);
            // as yields null when the type is not a Control, and the block below is then skipped.
            // The object still works through ocx and still raises events, but nothing is shown.
            System.Windows.Forms.Control view = control as System.Windows.Forms.Control;
            // When the wrapper has no parent yet, for instance when its handle is requested before
            // it joins a form, the swap is skipped as well.
            System.Windows.Forms.Control parent = this.Parent;
            if (((view != null) && (parent != null))) {
                // The wrapper never gets a window here, so the control takes its bounds and its
                // place among the parent's children.
                view.Dock = this.Dock;
                view.Anchor = this.Anchor;
                view.Bounds = this.Bounds;
                // The index must be read before Remove, because afterwards the wrapper is no
                // longer a child and has no index. Example: with the wrapper at index 2 of 5
                // children, Remove leaves 4, Add puts the view at index 4, and SetChildIndex moves
                // it back to 2.
                int index = parent.Controls.GetChildIndex(this);
                parent.Controls.Remove(this);
                parent.Controls.Add(view);
                // Restoring the index keeps the wrapper's z-order and its place in the parent's
                // docking layout, both of which follow the child order.
                parent.Controls.SetChildIndex(view, index);
            }
        }
        
        /// <summary>
        /// Each RaiseOn method calls its delegate field only when something is subscribed. Invoking
        /// a null delegate would throw NullReferenceException, so when there are no handlers the
        /// event is simply dropped.
        /// </summary>
        internal void RaiseOnOnSwitchClose(object sender, _DUCCDiagramEvents_OnSwitchCloseEvent e) {
            if ((this.onSwitchClose != null)) {
                // Handlers run synchronously, in subscription order, on the thread that calls this
                // method. If one handler throws, the rest are skipped and the exception returns to
                // the caller.
                this.onSwitchClose(sender, e);
            }
        }
        
        internal void RaiseOnDoStatusChange(object sender, _DUCCDiagramEvents_DoStatusChangeEvent e) {
            if ((this.doStatusChange != null)) {
                this.doStatusChange(sender, e);
            }
        }
        
        internal void RaiseOnAfterSizePoint(object sender, System.EventArgs e) {
            if ((this.afterSizePoint != null)) {
                this.afterSizePoint(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveLinkPoint(object sender, System.EventArgs e) {
            if ((this.afterMoveLinkPoint != null)) {
                this.afterMoveLinkPoint(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveCenterPoint(object sender, System.EventArgs e) {
            if ((this.afterMoveCenterPoint != null)) {
                this.afterMoveCenterPoint(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveAnchor(object sender, System.EventArgs e) {
            if ((this.afterMoveAnchor != null)) {
                this.afterMoveAnchor(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveSecondAnchor(object sender, System.EventArgs e) {
            if ((this.afterMoveSecondAnchor != null)) {
                this.afterMoveSecondAnchor(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveThirdAnchor(object sender, System.EventArgs e) {
            if ((this.afterMoveThirdAnchor != null)) {
                this.afterMoveThirdAnchor(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveFourAnchor(object sender, System.EventArgs e) {
            if ((this.afterMoveFourAnchor != null)) {
                this.afterMoveFourAnchor(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveFiveAnchor(object sender, System.EventArgs e) {
            if ((this.afterMoveFiveAnchor != null)) {
                this.afterMoveFiveAnchor(sender, e);
            }
        }
        
        internal void RaiseOnAfterAddPoint(object sender, System.EventArgs e) {
            if ((this.afterAddPoint != null)) {
                this.afterAddPoint(sender, e);
            }
        }
        
        internal void RaiseOnAfterDeletePoint(object sender, System.EventArgs e) {
            if ((this.afterDeletePoint != null)) {
                this.afterDeletePoint(sender, e);
            }
        }
        
        internal void RaiseOnAfterRemoveShape(object sender, System.EventArgs e) {
            if ((this.afterRemoveShape != null)) {
                this.afterRemoveShape(sender, e);
            }
        }
        
        internal void RaiseOnAfterResizeShape(object sender, System.EventArgs e) {
            if ((this.afterResizeShape != null)) {
                this.afterResizeShape(sender, e);
            }
        }
        
        internal void RaiseOnAfterRotateShape(object sender, System.EventArgs e) {
            if ((this.afterRotateShape != null)) {
                this.afterRotateShape(sender, e);
            }
        }
        
        /// <summary>
        /// Every handler receives the same e instance, so anything one handler sets on it is
        /// visible to the handlers after it. The caller can also read it once the raise returns.
        /// </summary>
        internal void RaiseOnAfterAddShape(object sender, _DUCCDiagramEvents_AfterAddShapeEvent e) {
            if ((this.afterAddShape != null)) {
                this.afterAddShape(sender, e);
            }
        }
        
        internal void RaiseOnBeforeRemoveShape(object sender, _DUCCDiagramEvents_BeforeRemoveShapeEvent e) {
            if ((this.beforeRemoveShape != null)) {
                this.beforeRemoveShape(sender, e);
            }
        }
        
        internal void RaiseOnActionDone(object sender, _DUCCDiagramEvents_ActionDoneEvent e) {
            if ((this.actionDone != null)) {
                this.actionDone(sender, e);
            }
        }
        
        internal void RaiseOnBeforeDragShape(object sender, _DUCCDiagramEvents_BeforeDragShapeEvent e) {
            if ((this.beforeDragShape != null)) {
                this.beforeDragShape(sender, e);
            }
        }
        
        internal void RaiseOnBeforeShapeDrop(object sender, _DUCCDiagramEvents_BeforeShapeDropEvent e) {
            if ((this.beforeShapeDrop != null)) {
                this.beforeShapeDrop(sender, e);
            }
        }
        
        internal void RaiseOnBeforeDeleteShape(object sender, _DUCCDiagramEvents_BeforeDeleteShapeEvent e) {
            if ((this.beforeDeleteShape != null)) {
                this.beforeDeleteShape(sender, e);
            }
        }
        
        internal void RaiseOnBeforeChangeLinkPort(object sender, _DUCCDiagramEvents_BeforeChangeLinkPortEvent e) {
            if ((this.beforeChangeLinkPort != null)) {
                this.beforeChangeLinkPort(sender, e);
            }
        }
        
        internal void RaiseOnBeforeLinkAdded(object sender, _DUCCDiagramEvents_BeforeLinkAddedEvent e) {
            if ((this.beforeLinkAdded != null)) {
                this.beforeLinkAdded(sender, e);
            }
        }
        
        internal void RaiseOnBeforeDrawLink(object sender, _DUCCDiagramEvents_BeforeDrawLinkEvent e) {
            if ((this.beforeDrawLink != null)) {
                this.beforeDrawLink(sender, e);
            }
        }
        
        internal void RaiseOnBeforeLinkCreated(object sender, _DUCCDiagramEvents_BeforeLinkCreatedEvent e) {
            if ((this.beforeLinkCreated != null)) {
                this.beforeLinkCreated(sender, e);
            }
        }
        
        internal void RaiseOnAllowEditing(object sender, _DUCCDiagramEvents_AllowEditingEvent e) {
            if ((this.allowEditing != null)) {
                this.allowEditing(sender, e);
            }
        }
        
        internal void RaiseOnDocModified(object sender, System.EventArgs e) {
            if ((this.docModified != null)) {
                this.docModified(sender, e);
            }
        }
        
        internal void RaiseOnAfterTextEnter(object sender, _DUCCDiagramEvents_AfterTextEnterEvent e) {
            if ((this.afterTextEnter != null)) {
                this.afterTextEnter(sender, e);
            }
        }
        
        internal void RaiseOnButtonClicked(object sender, _DUCCDiagramEvents_ButtonClickedEvent e) {
            if ((this.buttonClicked != null)) {
                this.buttonClicked(sender, e);
            }
        }
        
        internal void RaiseOnInitLinkShape(object sender, _DUCCDiagramEvents_InitLinkShapeEvent e) {
            if ((this.initLinkShape != null)) {
                this.initLinkShape(sender, e);
            }
        }
        
        /// <summary>
        /// These Event-suffixed raises sit beside the DoShowProtDlg and DoEditSpot methods above
        /// but are separate. The raises fire .NET events, the methods call into the control, and
        /// neither calls the other here.
        /// </summary>
        internal void RaiseOnDoShowProtDlgEvent(object sender, System.EventArgs e) {
            if ((this.doShowProtDlgEvent != null)) {
                this.doShowProtDlgEvent(sender, e);
            }
        }
        
        internal void RaiseOnBeforeDrawToImage(object sender, _DUCCDiagramEvents_BeforeDrawToImageEvent e) {
            if ((this.beforeDrawToImage != null)) {
                this.beforeDrawToImage(sender, e);
            }
        }
        
        internal void RaiseOnBeforeDoubleClickOnShape(object sender, _DUCCDiagramEvents_BeforeDoubleClickOnShapeEvent e) {
            if ((this.beforeDoubleClickOnShape != null)) {
                this.beforeDoubleClickOnShape(sender, e);
            }
        }
        
        internal void RaiseOnOnSwitchOpen(object sender, _DUCCDiagramEvents_OnSwitchOpenEvent e) {
            if ((this.onSwitchOpen != null)) {
                this.onSwitchOpen(sender, e);
            }
        }
        
        internal void RaiseOnDoEditSpotEvent(object sender, System.EventArgs e) {
            if ((this.doEditSpotEvent != null)) {
                this.doEditSpotEvent(sender, e);
            }
        }
        
        internal void RaiseOnSetModifiedFlagEvent(object sender, System.EventArgs e) {
            if ((this.setModifiedFlagEvent != null)) {
                this.setModifiedFlagEvent(sender, e);
            }
        }
        
        /// <summary>
        /// sender is passed through and not replaced with this, so handlers see whatever source the
        /// multicaster chose.
        /// </summary>
        internal void RaiseOnDoHitTest(object sender, _DUCCDiagramEvents_DoHitTestEvent e) {
            if ((this.doHitTest != null)) {
                this.doHitTest(sender, e);
            }
        }
        
        /// <summary>
        /// The mouse and size raises use this namespace's _DUCCDiagramEvents_ argument types, not
        /// the _DUCCDrawEvents_ classes in AxGarsaRex. A handler method therefore cannot serve both
        /// wrappers unless it has separate signatures.
        /// </summary>
        internal void RaiseOnDoHitTestPort(object sender, _DUCCDiagramEvents_DoHitTestPortEvent e) {
            if ((this.doHitTestPort != null)) {
                this.doHitTestPort(sender, e);
            }
        }
        
        internal void RaiseOnDoOnPrepareDC(object sender, System.EventArgs e) {
            if ((this.doOnPrepareDC != null)) {
                this.doOnPrepareDC(sender, e);
            }
        }
        
        internal void RaiseOnDoLButtonDown(object sender, _DUCCDiagramEvents_DoLButtonDownEvent e) {
            if ((this.doLButtonDown != null)) {
                this.doLButtonDown(sender, e);
            }
        }
        
        internal void RaiseOnDoLButtonUp(object sender, _DUCCDiagramEvents_DoLButtonUpEvent e) {
            if ((this.doLButtonUp != null)) {
                this.doLButtonUp(sender, e);
            }
        }
        
        internal void RaiseOnDoLButtonDblClk(object sender, _DUCCDiagramEvents_DoLButtonDblClkEvent e) {
            if ((this.doLButtonDblClk != null)) {
                this.doLButtonDblClk(sender, e);
            }
        }
        
        internal void RaiseOnDoMouseMove(object sender, _DUCCDiagramEvents_DoMouseMoveEvent e) {
            if ((this.doMouseMove != null)) {
                this.doMouseMove(sender, e);
            }
        }
        
        internal void RaiseOnDoRButtonDblClk(object sender, _DUCCDiagramEvents_DoRButtonDblClkEvent e) {
            if ((this.doRButtonDblClk != null)) {
                this.doRButtonDblClk(sender, e);
            }
        }
        
        internal void RaiseOnDoRButtonDown(object sender, _DUCCDiagramEvents_DoRButtonDownEvent e) {
            if ((this.doRButtonDown != null)) {
                this.doRButtonDown(sender, e);
            }
        }
        
        internal void RaiseOnDoRButtonUp(object sender, _DUCCDiagramEvents_DoRButtonUpEvent e) {
            if ((this.doRButtonUp != null)) {
                this.doRButtonUp(sender, e);
            }
        }
        
        internal void RaiseOnDoSize(object sender, _DUCCDiagramEvents_DoSizeEvent e) {
            if ((this.doSize != null)) {
                this.doSize(sender, e);
            }
        }
        
        /// <summary>
        /// Like every raise here it returns void, so handlers can pass anything back only through
        /// the argument object.
        /// </summary>
        internal void RaiseOnDoContextMenu(object sender, _DUCCDiagramEvents_DoContextMenuEvent e) {
            if ((this.doContextMenu != null)) {
                this.doContextMenu(sender, e);
            }
        }
    }
}
