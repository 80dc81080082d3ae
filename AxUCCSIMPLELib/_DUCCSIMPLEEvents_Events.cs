/*
 * Declares the argument types for the UCCSIMPLE control's events. Many share a name stem with the
 * _DUCCDiagramEvents classes in AxSolsaDex, and some have stems not found there, such as
 * GenHMIData, ProcessKeys, OnCanvasDraw and the two RunTime click events. Each class relies on the
 * implicit parameterless constructor, so new with no arguments is the only way to create one, and
 * all instances of a class are interchangeable.
 */
namespace AxUCCSIMPLELib
{
    // The argument classes of the events whose data nothing shows: they carry none.

    public class _DUCCSIMPLEEvents_BeforeDoubleClickOnShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_BeforeDragShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_BeforeDrawLinkEvent
    {
    }

    public class _DUCCSIMPLEEvents_BeforeDrawToImageEvent
    {
    }

    public class _DUCCSIMPLEEvents_BeforeLinkAddedEvent
    {
    }

    public class _DUCCSIMPLEEvents_BeforeLinkCreatedEvent
    {
    }

    public class _DUCCSIMPLEEvents_BeforeRemoveShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_BeforeShapeDropEvent
    {
    }

    /// <summary>
    /// The type name ends in EventEvent, as DoStartLinkEventEvent also does. The doubled suffix is
    /// part of the name and must be matched exactly wherever it is referenced.
    /// </summary>
    public class _DUCCSIMPLEEvents_ButtonClickDownEventEvent
    {
    }

    public class _DUCCSIMPLEEvents_ButtonClickedEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoAfterComboBoxChangedEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoAfterEditBoxChangedEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoAfterEditTextEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoBeforeLinkCreatedEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoContextMenuEvent
    {
    }

    /// <summary>
    /// Like the rest, it has no field, so no value travels with it.
    /// </summary>
    public class _DUCCSIMPLEEvents_DoCurrentValueChangeEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoHitTestEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoHitTestPortEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoInitCreateShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoInitShowLabelEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoLButtonDblClkEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoLButtonDownEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoLButtonUpEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoMouseMoveEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoRButtonDblClkEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoRButtonDownEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoRButtonUpEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoSizeCanvasEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoSizeEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoStartLinkEventEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoStatusChangeEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoWriteDataEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoZoomPercentEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoZoomToRectEvent
    {
    }

    public class _DUCCSIMPLEEvents_DoubleClickOnShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_GenHMIDataEvent
    {
    }

    public class _DUCCSIMPLEEvents_InitLinkShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_OnActivateCanvasEvent
    {
    }

    public class _DUCCSIMPLEEvents_OnCanvasDrawEvent
    {
    }

    public class _DUCCSIMPLEEvents_OnClickOnShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_OnContextClickLinkEvent
    {
    }

    public class _DUCCSIMPLEEvents_OnContextClickShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_OnDblClickOnShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_ProcessKeysEvent
    {
    }

    public class _DUCCSIMPLEEvents_RotateAngleEvent
    {
    }

    /// <summary>
    /// The two RunTime classes hold no data either. Unlike the background-click class in
    /// AxSolsaDex, no type in this file stores coordinates.
    /// </summary>
    public class _DUCCSIMPLEEvents_RunTimeDoubleClickOnShapeEvent
    {
    }

    public class _DUCCSIMPLEEvents_RunTimeRButtonClickOnShapeEvent
    {
    }
}
