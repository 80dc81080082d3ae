/*
 * Exposes the drawing ActiveX control's methods to .NET callers, one public virtual method per
 * control method. Each method checks the ocx field first. If it is null, the method throws
 * AxHost.InvalidActiveXStateException with its own name and ActiveXInvokeKind.MethodInvoke;
 * otherwise it passes its arguments unchanged to the same-named method on ocx. Shapes travel as
 * int handles, and the Convert family turns those handles into typed GarsaRex COM objects. Only
 * GetShapeColorProp reshapes a result, and nothing is stored here, so any ordering rule lives in
 * the control.
 */
namespace AxGarsaRex
{
    public partial class AxRENTATODraw : global::System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Because every method here is virtual, a subclass can intercept single calls such as page
        /// changes without touching the others.
        /// </summary>
        public virtual void GoToPage(int nPage)
        {
            // This guard is repeated in every method. Without it, a call made while ocx is null
            // would surface as a NullReferenceException instead of an exception naming the failed
            // method.
            if ((this.ocx == null))
            {
                // The method name is passed as a string literal, so renaming the method means
                // updating this literal by hand to keep the exception message accurate.
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GoToPage", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The page number is passed as given; no range check happens in the wrapper, so an
            // out-of-range page is left to the control.
            this.ocx.GoToPage(nPage);
        }

        /// <summary>
        /// Position, size and caption go to the control unmodified, and the int it returns is
        /// handed back as is; callers treat it as the new shape's handle.
        /// </summary>
        public virtual int AddBoxShape(int xPos, int yPos, int szWidth, int szHeight, string strCaption)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("AddBoxShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A null caption is not replaced by an empty string here; whatever the control does
            // with null applies.
            return this.ocx.AddBoxShape(xPos, yPos, szWidth, szHeight, strCaption);
        }

        /// <summary>
        /// The type code is a raw int from the control, and no enum mapping is applied in the
        /// wrapper.
        /// </summary>
        public virtual int GetShapeType(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetShapeType", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetShapeType(shape);
        }

        /// <summary>
        /// GetCurrentText and SetCurrentText form a read/write pair on the same shape handle, both
        /// routed straight to the control.
        /// </summary>
        public virtual string GetCurrentText(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCurrentText", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCurrentText(shape);
        }

        public virtual void SetCurrentText(int shape, string sText)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCurrentText", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The text is stored by the control, not by this wrapper, so a later GetCurrentText
            // reads whatever the control kept.
            this.ocx.SetCurrentText(shape, sText);
        }

        /// <summary>
        /// The bool result can be checked before calling ConvertToEFormShape, which does no type
        /// check of its own.
        /// </summary>
        public virtual bool IsEFormShape(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsEFormShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsEFormShape(shape);
        }

        /// <summary>
        /// The returned handle comes straight from the control; no sentinel for "no focused shape"
        /// is interpreted here.
        /// </summary>
        public virtual int GetEFormFocusShape()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEFormFocusShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetEFormFocusShape();
        }

        /// <summary>
        /// The page count comes back as a short, so comparing it with an int loop index widens it
        /// implicitly, with no cast needed.
        /// </summary>
        public virtual short GetTabShapePageCount(int tableshape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetTabShapePageCount", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetTabShapePageCount(tableshape);
        }

        /// <summary>
        /// The page index is a short; an int index must be narrowed by the caller, and values above
        /// 32767 cannot be expressed.
        /// </summary>
        public virtual void SetTabShapeActivePage(int tableshape, short newactivepage)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetTabShapeActivePage", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetTabShapeActivePage(tableshape, newactivepage);
        }

        /// <summary>
        /// AddTabShapeEmptyPage and RemoveTabShapePage both identify the page by its name string
        /// rather than by index, unlike SetTabShapeActivePage.
        /// </summary>
        public virtual void AddTabShapeEmptyPage(int tableshape, string pagename)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("AddTabShapeEmptyPage", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddTabShapeEmptyPage(tableshape, pagename);
        }

        public virtual void RemoveTabShapePage(int tableshape, string pagename)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveTabShapePage", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Duplicate or unknown page names are not checked here; the outcome depends entirely
            // on the control.
            this.ocx.RemoveTabShapePage(tableshape, pagename);
        }

        /// <summary>
        /// The speed value is a short and passes through unchanged; its unit is whatever the
        /// control uses.
        /// </summary>
        public virtual void SetMarqueeShapeSpeed(int marqueeshape, short speedtime)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMarqueeShapeSpeed", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetMarqueeShapeSpeed(marqueeshape, speedtime);
        }

        /// <summary>
        /// This sets one switch on the control as a whole, not per shape, so it affects every later
        /// point operation the control performs.
        /// </summary>
        public virtual void SetPointLimitWithPage(bool bWithIn)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPointLimitWithPage", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPointLimitWithPage(bWithIn);
        }

        /// <summary>
        /// The barcode shape handle and the visibility flag go straight through; no redraw is
        /// requested by the wrapper itself.
        /// </summary>
        public virtual void ShowBarCodeLabel(int barcodeshape, bool bVisible)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowBarCodeLabel", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowBarCodeLabel(barcodeshape, bVisible);
        }

        /// <summary>
        /// The shape handle goes straight to the control; the wrapper does no extra work before or
        /// after the call.
        /// </summary>
        public virtual void UpdateControl(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("UpdateControl", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UpdateControl(shape);
        }

        /// <summary>
        /// The method takes no shape argument, so the text returned is whatever single value the
        /// control currently holds.
        /// </summary>
        public virtual string GetRunTimeInputText()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRunTimeInputText", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetRunTimeInputText();
        }

        /// <summary>
        /// The handle is forwarded without checking whether it refers to an existing shape.
        /// </summary>
        public virtual void SetFocusOnShape(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFocusOnShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetFocusOnShape(shape);
        }

        /// <summary>
        /// The blob handle is carried as a 32-bit int, and lReservedBytes is passed unchanged; the
        /// bool result reports the control's outcome.
        /// </summary>
        public virtual bool ReadFromBlob(int hBlob, int lReservedBytes)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadFromBlob", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ReadFromBlob(hBlob, lReservedBytes);
        }

        /// <summary>
        /// phBlob is passed by ref, so the caller's variable holds whatever value the control
        /// writes back once the call returns.
        /// </summary>
        public virtual bool WriteToBlob(ref int phBlob, int lReservedBytes)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteToBlob", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The bool result and the ref value are independent outputs; callers should check the
            // result before using phBlob.
            return this.ocx.WriteToBlob(ref phBlob, lReservedBytes);
        }

        /// <summary>
        /// LoadXdgFromFile returns a bool, while its counterpart SaveToXdgFile returns nothing, so
        /// a save gives the caller no status value.
        /// </summary>
        public virtual bool LoadXdgFromFile(string lpszFileName)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadXdgFromFile", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The file name goes to the control as given; no path normalisation or existence check
            // happens in the wrapper.
            return this.ocx.LoadXdgFromFile(lpszFileName);
        }

        public virtual void SaveToXdgFile(string lpszFileName)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveToXdgFile", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveToXdgFile(lpszFileName);
        }

        /// <summary>
        /// The three FindShapeWithKey methods differ only in which control method they call; each
        /// returns the control's int result unchanged.
        /// </summary>
        public virtual int FindShapeWithKey1(string strKey)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("FindShapeWithKey1", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A miss is not turned into null or an exception here; callers must handle whatever
            // value the control returns for it.
            return this.ocx.FindShapeWithKey1(strKey);
        }

        public virtual int FindShapeWithKey2(string strKey)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("FindShapeWithKey2", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindShapeWithKey2(strKey);
        }

        public virtual int FindShapeWithKey3(string strKey)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("FindShapeWithKey3", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindShapeWithKey3(strKey);
        }

        /// <summary>
        /// The InComp variants add a compshape handle ahead of the key, restricting the search that
        /// the control performs to that shape.
        /// </summary>
        public virtual int FindShapeWithKeyInComp1(int compshape, string strKey)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("FindShapeWithKeyInComp1", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // As with the plain key searches, the int result goes back to the caller without
            // interpretation.
            return this.ocx.FindShapeWithKeyInComp1(compshape, strKey);
        }

        public virtual int FindShapeWithKeyInComp2(int compshape, string strKey)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("FindShapeWithKeyInComp2", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindShapeWithKeyInComp2(compshape, strKey);
        }

        public virtual int FindShapeWithKeyInComp3(int compshape, string strKey)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("FindShapeWithKeyInComp3", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindShapeWithKeyInComp3(compshape, strKey);
        }

        /// <summary>
        /// The angle is a short, so it must fit in -32768..32767; larger int values have to be
        /// narrowed by the caller.
        /// </summary>
        public virtual void RotateFromCenter(int shape, short angle)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("RotateFromCenter", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RotateFromCenter(shape, angle);
        }

        /// <summary>
        /// MoveCenterTo takes the target point for the shape's centre, whereas MoveShapeTo takes a
        /// plain position; both forward three ints unchanged.
        /// </summary>
        public virtual void MoveCenterTo(int shape, int xNew, int yNew)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveCenterTo", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MoveCenterTo(shape, xNew, yNew);
        }

        /// <summary>
        /// Separate X and Y factors go through as doubles, for example 2.0 and 0.5, without any
        /// clamping in the wrapper.
        /// </summary>
        public virtual void ScaleFromCenter(int shape, double dX, double dY)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleFromCenter", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ScaleFromCenter(shape, dX, dY);
        }

        /// <summary>
        /// Both style codes are shorts and are forwarded without validation.
        /// </summary>
        public virtual void InitLinkTypeAndArrow(short nLinkType, short nArrowType)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("InitLinkTypeAndArrow", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InitLinkTypeAndArrow(nLinkType, nArrowType);
        }

        /// <summary>
        /// The tab is chosen by a short index here, while the add and remove calls for tab pages
        /// use names.
        /// </summary>
        public virtual void SetNewTabPageName(short nTab, string strNewName)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetNewTabPageName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetNewTabPageName(nTab, strNewName);
        }

        /// <summary>
        /// The int returned by the control is passed back unchanged.
        /// </summary>
        public virtual int AddShapeWithoutUndo(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("AddShapeWithoutUndo", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddShapeWithoutUndo(shape);
        }

        /// <summary>
        /// GetCanvasWidth2 and GetCanvasHeight2 return ints straight from the control, with no unit
        /// conversion in the wrapper.
        /// </summary>
        public virtual int GetCanvasWidth2()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCanvasWidth2", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCanvasWidth2();
        }

        public virtual int GetCanvasHeight2()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCanvasHeight2", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCanvasHeight2();
        }

        /// <summary>
        /// The bool from the control is the only success signal; the path goes through unchanged.
        /// </summary>
        public virtual bool LoadNewTrsFile(string strTrsFile)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadNewTrsFile", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadNewTrsFile(strTrsFile);
        }

        /// <summary>
        /// This call has the same argument layout as AddBoxShape, but the last string is strKey1
        /// rather than a caption, and the returned int is passed back unchanged.
        /// </summary>
        public virtual int AddShapeByTrs(int x, int y, int nWidth, int nHeight, string strKey1)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("AddShapeByTrs", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddShapeByTrs(x, y, nWidth, nHeight, strKey1);
        }

        /// <summary>
        /// A single flag for the whole control, forwarded unchanged.
        /// </summary>
        public virtual void ShowPortPinName(bool bShow)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowPortPinName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowPortPinName(bShow);
        }

        /// <summary>
        /// bRedraw is passed through; the wrapper does not redraw on its own in either case.
        /// </summary>
        public virtual void RemoveAllFromSelection(bool bRedraw)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveAllFromSelection", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemoveAllFromSelection(bRedraw);
        }

        /// <summary>
        /// The only method whose result is converted rather than returned as is, because the
        /// control reports the color as a uint.
        /// </summary>
        public virtual global::System.Drawing.Color GetShapeColorProp(int shape, int nPropID)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetShapeColorProp", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The raw value is kept as uint so that the high byte survives the conversion on the
            // next line.
            uint retVal = this.ocx.GetShapeColorProp(shape, nPropID);
            // Under the Win32 COLORREF layout 0x00BBGGRR, a value of 0x000000FF converts to pure
            // red.
            return global::System.Windows.Forms.AxHost.GetColorFromOleColor(retVal);
        }

        /// <summary>
        /// Takes no arguments, so the call acts on whatever the control currently has selected or
        /// active.
        /// </summary>
        public virtual void DoBendFree()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DoBendFree", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoBendFree();
        }

        /// <summary>
        /// Reads state held by the control rather than by this wrapper.
        /// </summary>
        public virtual bool IsAllowBendFree()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsAllowBendFree", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsAllowBendFree();
        }

        /// <summary>
        /// The subpath count is a short; GetPointCountSubPath and GetSegmentType take a short
        /// segment index on the same path shape.
        /// </summary>
        public virtual short GetSubPathCount(int pathshape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSubPathCount", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSubPathCount(pathshape);
        }

        /// <summary>
        /// segment is a short, so an int loop index over GetSubPathCount's result must be cast when
        /// it is passed here.
        /// </summary>
        public virtual short GetPointCountSubPath(int pathshape, short segment)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPointCountSubPath", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetPointCountSubPath(pathshape, segment);
        }

        /// <summary>
        /// Three coordinates identify one point: the path shape, the short segment index and the
        /// short point index within that segment.
        /// </summary>
        public virtual short GetSegmentType(int pathshape, short segment, short ptIndex)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSegmentType", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSegmentType(pathshape, segment, ptIndex);
        }

        /// <summary>
        /// The shape handle is forwarded; whether it adds to or replaces the selection is decided
        /// by the control.
        /// </summary>
        public virtual void SelectNewShape(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectNewShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SelectNewShape(shape);
        }

        /// <summary>
        /// Sets one control-wide flag, forwarded unchanged.
        /// </summary>
        public virtual void SetAllowHoleLink(bool bEnable)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetAllowHoleLink", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetAllowHoleLink(bEnable);
        }

        /// <summary>
        /// Takes no arguments and returns nothing, so the wrapper gives the caller no result from
        /// the dialog.
        /// </summary>
        public virtual void DoShowKeyDlg()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DoShowKeyDlg", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoShowKeyDlg();
        }

        /// <summary>
        /// The value, unit code and vertical flag all go through untouched, and the double result
        /// comes back exactly as the control computed it.
        /// </summary>
        public virtual double ConvertToMapLog(double dConvertValue, short nUnit, bool bVert)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertToMapLog", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // nUnit is a short, so callers holding an int unit code must narrow it first.
            return this.ocx.ConvertToMapLog(dConvertValue, nUnit, bVert);
        }

        /// <summary>
        /// The width and height go to the control as given; there is no check for zero or negative
        /// sizes here.
        /// </summary>
        public virtual void SetCanvasSize(int szWidthPt, int szHeightPt)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCanvasSize", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetCanvasSize(szWidthPt, szHeightPt);
        }

        /// <summary>
        /// The gauge get/set pair and the general GetCurrentValue/SetCurrentValue pair are separate
        /// control calls, even though both take a shape handle and a double.
        /// </summary>
        public virtual double GetGaugeCurrentValue(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetGaugeCurrentValue", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetGaugeCurrentValue(shape);
        }

        /// <summary>
        /// No range check happens on dValue in the wrapper; the control decides what an
        /// out-of-range value does.
        /// </summary>
        public virtual void SetGaugeCurrentValue(int shape, double dValue)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetGaugeCurrentValue", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetGaugeCurrentValue(shape, dValue);
        }

        /// <summary>
        /// The double comes straight from the control for the given handle.
        /// </summary>
        public virtual double GetCurrentValue(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCurrentValue", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCurrentValue(shape);
        }

        /// <summary>
        /// The value is forwarded unchanged to the control.
        /// </summary>
        public virtual void SetCurrentValue(int shape, double dValue)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCurrentValue", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetCurrentValue(shape, dValue);
        }

        /// <summary>
        /// The file path goes through unchanged, and the bool result is the caller's only signal of
        /// success.
        /// </summary>
        public virtual bool ExportToBitmapFile(string lpszFile)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportToBitmapFile", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExportToBitmapFile(lpszFile);
        }

        /// <summary>
        /// GetZoomXScale and GetZoomYScale are read separately, so code that needs both factors
        /// makes two calls.
        /// </summary>
        public virtual double GetZoomXScale()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZoomXScale", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetZoomXScale();
        }

        public virtual double GetZoomYScale()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZoomYScale", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetZoomYScale();
        }

        /// <summary>
        /// GetUIScale returns a double and GetUIUnit returns an int code; neither value is
        /// interpreted by the wrapper.
        /// </summary>
        public virtual double GetUIScale()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUIScale", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetUIScale();
        }

        public virtual int GetUIUnit()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUIUnit", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetUIUnit();
        }

        /// <summary>
        /// GetShapeID, SetShapeID and FindShapeByID work on the same int ID; the handle and the ID
        /// are distinct values.
        /// </summary>
        public virtual int GetShapeID(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetShapeID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetShapeID(shape);
        }

        /// <summary>
        /// The wrapper does not check that an ID is unique; if two shapes share one, the result of
        /// FindShapeByID depends on the control.
        /// </summary>
        public virtual void SetShapeID(int shape, int iD)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShapeID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetShapeID(shape, iD);
        }

        /// <summary>
        /// The handle the control returns is passed back unchanged.
        /// </summary>
        public virtual int FindShapeByID(int nId)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("FindShapeByID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindShapeByID(nId);
        }

        /// <summary>
        /// Two node handles, their port key strings and two short style codes all pass straight
        /// through; the returned int comes back unchanged.
        /// </summary>
        public virtual int ConnectShapeWithPorts(int node1, int node2, string node1portkey, string node2portkey, short nLinkStyle, short nArrowStyle)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectShapeWithPorts", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConnectShapeWithPorts(node1, node2, node1portkey, node2portkey, nLinkStyle, nArrowStyle);
        }

        /// <summary>
        /// The int handle is exchanged for a COM object typed as GarsaRex.shape. No null check is
        /// made on the result, so a handle the control does not resolve passes through unchanged to
        /// the caller.
        /// </summary>
        public virtual GarsaRex.shape Convert(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("Convert", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Convert(shape);
        }

        /// <summary>
        /// LockUpdate and IsLockUpdate form a pair whose state lives in the control, so
        /// IsLockUpdate reflects locks set through any path to the same control.
        /// </summary>
        public virtual void LockUpdate(bool bLock)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("LockUpdate", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The flag is forwarded unchanged; no unlock is issued automatically if the caller's
            // later work throws.
            this.ocx.LockUpdate(bLock);
        }

        public virtual bool IsLockUpdate()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsLockUpdate", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsLockUpdate();
        }

        /// <summary>
        /// Like Convert, this returns the control's typed object for the handle without a null
        /// check, so a handle of the wrong kind is not caught here.
        /// </summary>
        public virtual GarsaRex.TXDGroupShape ConvertToGroup(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertToGroup", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConvertToGroup(shape);
        }

        /// <summary>
        /// The XDLinkShape result is returned exactly as the control produced it.
        /// </summary>
        public virtual GarsaRex.XDLinkShape ConvertToLink(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertToLink", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConvertToLink(shape);
        }

        /// <summary>
        /// ConvertToPortsShape and ConvertToPortShape differ by one letter and return different
        /// GarsaRex types, so a slip in the name yields the wrong interface.
        /// </summary>
        public virtual GarsaRex.TXDPortsShape ConvertToPortsShape(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertToPortsShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConvertToPortsShape(shape);
        }

        public virtual GarsaRex.TXDPortShape ConvertToPortShape(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertToPortShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConvertToPortShape(shape);
        }

        /// <summary>
        /// Pairs with IsEFormShape, which a caller can use to test the handle before converting it.
        /// </summary>
        public virtual GarsaRex.TXDEFormShape ConvertToEFormShape(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertToEFormShape", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConvertToEFormShape(shape);
        }

        /// <summary>
        /// The printer name goes straight to the control; the wrapper does not look the printer up
        /// or check that it exists.
        /// </summary>
        public virtual void mySetDefaultPrinter(string strPrinterName)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("mySetDefaultPrinter", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.mySetDefaultPrinter(strPrinterName);
        }

        /// <summary>
        /// EnableFreeFormDrawing and IsFreeFormDrawing read and write the same control-side switch.
        /// </summary>
        public virtual void EnableFreeFormDrawing(bool bEnable)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableFreeFormDrawing", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EnableFreeFormDrawing(bEnable);
        }

        public virtual bool IsFreeFormDrawing()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsFreeFormDrawing", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsFreeFormDrawing();
        }

        /// <summary>
        /// The snap switches come in Is/Enable pairs, each forwarding a single bool to or from the
        /// control.
        /// </summary>
        public virtual bool IsEnableSnapDynGrid()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsEnableSnapDynGrid", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsEnableSnapDynGrid();
        }

        public virtual void EnableSnapDynGrid(bool bEnable)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableSnapDynGrid", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EnableSnapDynGrid(bEnable);
        }

        /// <summary>
        /// A single bool forwarded to the control.
        /// </summary>
        public virtual void EnableSnapAidLine(bool bEnable)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableSnapAidLine", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EnableSnapAidLine(bEnable);
        }

        public virtual bool IsEnableSnapAidLine()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsEnableSnapAidLine", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsEnableSnapAidLine();
        }

        /// <summary>
        /// No result is returned, so the caller cannot tell from this call how the dialog was
        /// closed.
        /// </summary>
        public virtual void ShowColorThemeDlg()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowColorThemeDlg", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowColorThemeDlg();
        }

        /// <summary>
        /// DoDrawCurveLink and DoDrawRoundCornerLinkLine take no arguments, so any drawing mode or
        /// selection they act on is held by the control.
        /// </summary>
        public virtual void DoDrawCurveLink()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DoDrawCurveLink", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoDrawCurveLink();
        }

        public virtual void DoDrawRoundCornerLinkLine()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DoDrawRoundCornerLinkLine", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoDrawRoundCornerLinkLine();
        }

        /// <summary>
        /// Three ints go through unchanged, with no clamping to the canvas size in the wrapper.
        /// </summary>
        public virtual void MoveShapeTo(int shape, int xPos, int yPos)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveShapeTo", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MoveShapeTo(shape, xPos, yPos);
        }

        /// <summary>
        /// The width and height are forwarded without any check for zero or negative values.
        /// </summary>
        public virtual void SetShapeDimension(int shape, int width, int height)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShapeDimension", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetShapeDimension(shape, width, height);
        }

        /// <summary>
        /// GetShapeShowLabelAtFirst and SetShapeShowLabelAtFirst read and write the same per-shape
        /// flag, which is held by the control.
        /// </summary>
        public virtual bool GetShapeShowLabelAtFirst(int shape)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetShapeShowLabelAtFirst", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetShapeShowLabelAtFirst(shape);
        }

        public virtual void SetShapeShowLabelAtFirst(int shape, bool bShow)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShapeShowLabelAtFirst", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The bool is forwarded unchanged; the wrapper requests no redraw or UpdateControl
            // call afterwards.
            this.ocx.SetShapeShowLabelAtFirst(shape, bShow);
        }
    }
}
