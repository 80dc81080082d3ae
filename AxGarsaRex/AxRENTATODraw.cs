/*
 * Exposes an ActiveX control to Windows Forms code through an AxHost subclass, as a set of public
 * events and virtual methods. The event accessors only change private delegate fields and never
 * touch the ocx field, so handlers can be added or removed whether or not the control exists yet.
 * Every method follows the same two-step pattern: it fails with InvalidActiveXStateException while
 * ocx is null, and otherwise passes its arguments straight to ocx and returns its result
 * unchanged. Callers must therefore wait until ocx is set before calling any method, and must
 * handle that exception if they cannot be sure of this.
 */
namespace AxGarsaRex {
    
    
    public partial class AxRENTATODraw : System.Windows.Forms.AxHost {
        /// <summary>
        /// Each event here has explicit add and remove accessors that combine a handler into, or
        /// take it out of, its own private delegate field with += and -=. Removing a handler that
        /// was never added leaves the field as it was. Removing the last handler leaves the field
        /// null.
        /// </summary>
        public event _DUCCDrawEvents_DoHitTestPortEventHandler DoHitTestPort {
            add { this.dv += value; }
            remove { this.dv -= value; }
        }
        /// <summary>
        /// Unlike most of these events, this one and DoDrawTableEvent use the plain
        /// System.EventHandler type, so their handlers take the standard sender and EventArgs pair
        /// rather than a control-specific argument type.
        /// </summary>
        public event System.EventHandler DoOnPrepareDC {
            add { this.dw += value; }
            remove { this.dw -= value; }
        }
        public event _DUCCDrawEvents_DoLButtonDownEventHandler DoLButtonDown {
            add { this.dx += value; }
            remove { this.dx -= value; }
        }
        public event _DUCCDrawEvents_DoLButtonUpEventHandler DoLButtonUp {
            add { this.dy += value; }
            remove { this.dy -= value; }
        }
        public event _DUCCDrawEvents_DoLButtonDblClkEventHandler DoLButtonDblClk {
            add { this.dz += value; }
            remove { this.dz -= value; }
        }
        public event _DUCCDrawEvents_DoMouseMoveEventHandler DoMouseMove {
            add { this.ea += value; }
            remove { this.ea -= value; }
        }
        public event _DUCCDrawEvents_DoRButtonDblClkEventHandler DoRButtonDblClk {
            add { this.eb += value; }
            remove { this.eb -= value; }
        }
        public event _DUCCDrawEvents_DoRButtonDownEventHandler DoRButtonDown {
            add { this.ec += value; }
            remove { this.ec -= value; }
        }
        public event _DUCCDrawEvents_DoRButtonUpEventHandler DoRButtonUp {
            add { this.ed += value; }
            remove { this.ed -= value; }
        }
        public event _DUCCDrawEvents_DoSizeEventHandler DoSize {
            add { this.ee += value; }
            remove { this.ee -= value; }
        }
        public event _DUCCDrawEvents_DoContextMenuEventHandler DoContextMenu {
            add { this.ef += value; }
            remove { this.ef -= value; }
        }
        public event System.EventHandler DoDrawTableEvent {
            add { this.eg += value; }
            remove { this.eg -= value; }
        }
        /// <summary>
        /// The three OnContextClick events each have their own handler type and field, so a
        /// subscriber must attach to each one it needs, one each for background, link and shape.
        /// </summary>
        public event _DUCCDrawEvents_OnContextClickBackgroundEventHandler OnContextClickBackground {
            add { this.eh += value; }
            remove { this.eh -= value; }
        }
        public event _DUCCDrawEvents_OnContextClickLinkEventHandler OnContextClickLink {
            add { this.ei += value; }
            remove { this.ei -= value; }
        }
        public event _DUCCDrawEvents_OnContextClickShapeEventHandler OnContextClickShape {
            add { this.ej += value; }
            remove { this.ej -= value; }
        }
        public event _DUCCDrawEvents_DoInitShowLabelEventHandler DoInitShowLabel {
            add { this.ek += value; }
            remove { this.ek -= value; }
        }
        public event _DUCCDrawEvents_DoubleClickOnShapeEventHandler DoubleClickOnShape {
            add { this.el += value; }
            remove { this.el -= value; }
        }
        public event _DUCCDrawEvents_OnClickOnShapeEventHandler OnClickOnShape {
            add { this.em += value; }
            remove { this.em -= value; }
        }
        /// <summary>
        /// The exception is built with the method's own name and ActiveXInvokeKind.MethodInvoke, so
        /// an error report names the exact call made too early. The same check opens every method
        /// below.
        /// </summary>
        public virtual string myGetDefaultPrinter() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("myGetDefaultPrinter", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.myGetDefaultPrinter();
        }
        
        /// <summary>
        /// Void methods like this one return nothing to check. Any failure inside the control
        /// surfaces, if at all, only as an exception from the forwarded call.
        /// </summary>
        public virtual void PrintDirect() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintDirect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PrintDirect();
        }
        
        public virtual void RemoveAllToolBoxPages() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveAllToolBoxPages", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemoveAllToolBoxPages();
        }
        
        /// <summary>
        /// The bool result comes straight from the control. This wrapper neither reads the file nor
        /// checks that strFile is non-null or non-empty, so those cases are left to the control.
        /// </summary>
        public virtual bool ToolboxLoadfile(string strFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ToolboxLoadfile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ToolboxLoadfile(strFile);
        }
        
        public virtual void HideCanvasBorder() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HideCanvasBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.HideCanvasBorder();
        }
        
        public virtual void HideAllScrollBars() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HideAllScrollBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.HideAllScrollBars();
        }
        
        /// <summary>
        /// The one-argument form takes only a file path, while SetShapeBackImage below also takes
        /// an int shape argument. Both forward their arguments unchanged.
        /// </summary>
        public virtual void SetShapeBackImageFile(string lpszFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShapeBackImageFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetShapeBackImageFile(lpszFile);
        }
        
        public virtual void SetShapeBackImage(int shape, string lpszFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShapeBackImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetShapeBackImage(shape, lpszFile);
        }
        
        /// <summary>
        /// The shape integer is passed through without any range or existence check, so validating
        /// it is left to the control.
        /// </summary>
        public virtual void SetNeedForDB(int shape, bool bWith) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetNeedForDB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetNeedForDB(shape, bWith);
        }
        
        public virtual void EnableTabContextMenu(bool bEnable) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableTabContextMenu", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EnableTabContextMenu(bEnable);
        }
        
        /// <summary>
        /// Returns the object the control hands back, typed as GarsaRex.Page, with no null check.
        /// Callers should not assume a result exists when no page is current.
        /// </summary>
        public virtual GarsaRex.Page CurrentPage() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CurrentPage();
        }
        
        public virtual GarsaRex.Window CurrentWindow() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentWindow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CurrentWindow();
        }
        
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// Returns the control's int value as is. No conversion to IntPtr is done here, so callers
        /// that need a handle type must convert it themselves.
        /// </summary>
        public virtual int GetHandle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetHandle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetHandle();
        }
        
        /// <summary>
        /// The count and index getters below pass their int results through untouched. Any link
        /// between the count and the valid index range rests entirely on the control.
        /// </summary>
        public virtual int GetMgrPageCount() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMgrPageCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetMgrPageCount();
        }
        
        public virtual int GetMgrCurrentPageIndex() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMgrCurrentPageIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetMgrCurrentPageIndex();
        }
        
        public virtual void ClearAllMgrPages() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearAllMgrPages", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearAllMgrPages();
        }
        
        /// <summary>
        /// index is forwarded with no bounds check against GetMgrPageCount, so an out-of-range
        /// value reaches the control as given.
        /// </summary>
        public virtual int GetMrgPagePtr(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMrgPagePtr", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetMrgPagePtr(index);
        }
        
        /// <summary>
        /// Returns the control's int result unchanged. This wrapper gives no meaning of its own to
        /// any particular value, such as a not-found result.
        /// </summary>
        public virtual int FindMgrModelCaption(string caption) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FindMgrModelCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindMgrModelCaption(caption);
        }
        
        /// <summary>
        /// The bool from the control is the only sign of success. No file-system check or exception
        /// translation happens here, so callers should test the return value.
        /// </summary>
        public virtual bool SaveDocument(string lpszFileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveDocument", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveDocument(lpszFileName);
        }
        
        /// <summary>
        /// Opening follows the same pattern as saving: the file name goes through unchanged and the
        /// control's bool comes back as the result.
        /// </summary>
        public virtual bool OpenDocument(string lpszFileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenDocument", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.OpenDocument(lpszFileName);
        }
        
        public virtual bool OpenTemplateFile(string lpszFileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenTemplateFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.OpenTemplateFile(lpszFileName);
        }
        
        /// <summary>
        /// This method and SaveAsTemplateFile take no arguments and return the control's bool
        /// directly. Any choice made inside the control reaches the caller only through that value.
        /// </summary>
        public virtual bool ShowTemplateDlg() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTemplateDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowTemplateDlg();
        }
        
        public virtual bool SaveAsTemplateFile() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveAsTemplateFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveAsTemplateFile();
        }
        
        /// <summary>
        /// The options, all-window and DoSetDBName calls carry neither arguments nor results, so
        /// the wrapper cannot report from its side whether they did anything.
        /// </summary>
        public virtual void ChangeOptions() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeOptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ChangeOptions();
        }
        
        public virtual void UpdateAllWindows() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UpdateAllWindows", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UpdateAllWindows();
        }
        
        /// <summary>
        /// Like every method here, this one first requires a non-null ocx. Calling it before the
        /// control is created throws rather than silently doing nothing.
        /// </summary>
        public virtual void DoSetDBName() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoSetDBName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoSetDBName();
        }
    }
}
