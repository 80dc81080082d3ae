/*
 * Declares the handler signatures for the _DUCCSIMPLEEvents event set: each public delegate takes
 * the raising object as sender plus one argument object, and that argument's type name is the
 * delegate's name without the trailing Handler. The delegates hold no state and make no calls.
 * They only fix the shape a subscriber method must have before it can be attached to an event of
 * that type. Because each returns void, no return value reaches the raiser, and when several
 * subscribers are attached they run in subscription order with nothing collected.
 */
namespace AxUCCSIMPLELib
{
    using System.Windows.Forms;
    
    
    /// <summary>
    /// BeforeDoubleClickOnShape, DoubleClickOnShape, OnDblClickOnShape and
    /// RunTimeDoubleClickOnShape are four distinct delegate types, each with its own argument type,
    /// so a subscriber must pick the one that matches the event it is attaching to.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_BeforeDoubleClickOnShapeEventHandler(object sender, _DUCCSIMPLEEvents_BeforeDoubleClickOnShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_BeforeDragShapeEventHandler(object sender, _DUCCSIMPLEEvents_BeforeDragShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_BeforeDrawLinkEventHandler(object sender, _DUCCSIMPLEEvents_BeforeDrawLinkEvent e);
    
    public delegate void _DUCCSIMPLEEvents_BeforeDrawToImageEventHandler(object sender, _DUCCSIMPLEEvents_BeforeDrawToImageEvent e);
    
    /// <summary>
    /// BeforeLinkAdded, BeforeLinkCreated and DoBeforeLinkCreated are separate types despite their
    /// similar names, and an instance of one cannot be assigned to a variable of another without
    /// wrapping it in a new delegate.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_BeforeLinkAddedEventHandler(object sender, _DUCCSIMPLEEvents_BeforeLinkAddedEvent e);
    
    public delegate void _DUCCSIMPLEEvents_BeforeLinkCreatedEventHandler(object sender, _DUCCSIMPLEEvents_BeforeLinkCreatedEvent e);
    
    public delegate void _DUCCSIMPLEEvents_BeforeRemoveShapeEventHandler(object sender, _DUCCSIMPLEEvents_BeforeRemoveShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_BeforeShapeDropEventHandler(object sender, _DUCCSIMPLEEvents_BeforeShapeDropEvent e);
    
    /// <summary>
    /// The argument type keeps the doubled Event in its name,
    /// _DUCCSIMPLEEvents_ButtonClickDownEventEvent, which follows the same name-minus-Handler
    /// pairing as every other delegate here.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_ButtonClickDownEventEventHandler(object sender, _DUCCSIMPLEEvents_ButtonClickDownEventEvent e);
    
    public delegate void _DUCCSIMPLEEvents_ButtonClickedEventHandler(object sender, _DUCCSIMPLEEvents_ButtonClickedEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoAfterComboBoxChangedEventHandler(object sender, _DUCCSIMPLEEvents_DoAfterComboBoxChangedEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoAfterEditBoxChangedEventHandler(object sender, _DUCCSIMPLEEvents_DoAfterEditBoxChangedEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoAfterEditTextEventHandler(object sender, _DUCCSIMPLEEvents_DoAfterEditTextEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoBeforeLinkCreatedEventHandler(object sender, _DUCCSIMPLEEvents_DoBeforeLinkCreatedEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoContextMenuEventHandler(object sender, _DUCCSIMPLEEvents_DoContextMenuEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoCurrentValueChangeEventHandler(object sender, _DUCCSIMPLEEvents_DoCurrentValueChangeEvent e);
    
    /// <summary>
    /// DoHitTest and DoHitTestPort take different argument types, so a method written for one will
    /// not bind to the other.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_DoHitTestEventHandler(object sender, _DUCCSIMPLEEvents_DoHitTestEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoHitTestPortEventHandler(object sender, _DUCCSIMPLEEvents_DoHitTestPortEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoInitCreateShapeEventHandler(object sender, _DUCCSIMPLEEvents_DoInitCreateShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoInitShowLabelEventHandler(object sender, _DUCCSIMPLEEvents_DoInitShowLabelEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoLButtonDblClkEventHandler(object sender, _DUCCSIMPLEEvents_DoLButtonDblClkEvent e);
    
    /// <summary>
    /// The six Do…Button handlers from here to DoRButtonUp each carry their own argument type, so a
    /// single method cannot serve all of them while its second parameter is typed for just one.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_DoLButtonDownEventHandler(object sender, _DUCCSIMPLEEvents_DoLButtonDownEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoLButtonUpEventHandler(object sender, _DUCCSIMPLEEvents_DoLButtonUpEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoMouseMoveEventHandler(object sender, _DUCCSIMPLEEvents_DoMouseMoveEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoRButtonDblClkEventHandler(object sender, _DUCCSIMPLEEvents_DoRButtonDblClkEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoRButtonDownEventHandler(object sender, _DUCCSIMPLEEvents_DoRButtonDownEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoRButtonUpEventHandler(object sender, _DUCCSIMPLEEvents_DoRButtonUpEvent e);
    
    /// <summary>
    /// DoSizeCanvas and DoSize are distinct delegates with distinct argument types, and the same
    /// holds for DoZoomPercent and DoZoomToRect below.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_DoSizeCanvasEventHandler(object sender, _DUCCSIMPLEEvents_DoSizeCanvasEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoSizeEventHandler(object sender, _DUCCSIMPLEEvents_DoSizeEvent e);
    
    /// <summary>
    /// As with ButtonClickDownEvent, the argument type here is named with a doubled Event:
    /// _DUCCSIMPLEEvents_DoStartLinkEventEvent.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_DoStartLinkEventEventHandler(object sender, _DUCCSIMPLEEvents_DoStartLinkEventEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoStatusChangeEventHandler(object sender, _DUCCSIMPLEEvents_DoStatusChangeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoWriteDataEventHandler(object sender, _DUCCSIMPLEEvents_DoWriteDataEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoZoomPercentEventHandler(object sender, _DUCCSIMPLEEvents_DoZoomPercentEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoZoomToRectEventHandler(object sender, _DUCCSIMPLEEvents_DoZoomToRectEvent e);
    
    public delegate void _DUCCSIMPLEEvents_DoubleClickOnShapeEventHandler(object sender, _DUCCSIMPLEEvents_DoubleClickOnShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_GenHMIDataEventHandler(object sender, _DUCCSIMPLEEvents_GenHMIDataEvent e);
    
    public delegate void _DUCCSIMPLEEvents_InitLinkShapeEventHandler(object sender, _DUCCSIMPLEEvents_InitLinkShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_OnActivateCanvasEventHandler(object sender, _DUCCSIMPLEEvents_OnActivateCanvasEvent e);
    
    public delegate void _DUCCSIMPLEEvents_OnCanvasDrawEventHandler(object sender, _DUCCSIMPLEEvents_OnCanvasDrawEvent e);
    
    public delegate void _DUCCSIMPLEEvents_OnClickOnShapeEventHandler(object sender, _DUCCSIMPLEEvents_OnClickOnShapeEvent e);
    
    /// <summary>
    /// The background, link and shape context-click handlers are three separate delegate types,
    /// each tied to its own argument type.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_OnContextClickBackgroundEventHandler(object sender, _DUCCSIMPLEEvents_OnContextClickBackgroundEvent e);
    
    public delegate void _DUCCSIMPLEEvents_OnContextClickLinkEventHandler(object sender, _DUCCSIMPLEEvents_OnContextClickLinkEvent e);
    
    public delegate void _DUCCSIMPLEEvents_OnContextClickShapeEventHandler(object sender, _DUCCSIMPLEEvents_OnContextClickShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_OnDblClickOnShapeEventHandler(object sender, _DUCCSIMPLEEvents_OnDblClickOnShapeEvent e);
    
    public delegate void _DUCCSIMPLEEvents_ProcessKeysEventHandler(object sender, _DUCCSIMPLEEvents_ProcessKeysEvent e);
    
    public delegate void _DUCCSIMPLEEvents_RotateAngleEventHandler(object sender, _DUCCSIMPLEEvents_RotateAngleEvent e);
    
    public delegate void _DUCCSIMPLEEvents_RunTimeDoubleClickOnShapeEventHandler(object sender, _DUCCSIMPLEEvents_RunTimeDoubleClickOnShapeEvent e);
    
    /// <summary>
    /// Together with RunTimeDoubleClickOnShape this closes the set, and both follow the same void
    /// (object sender, argument) form as every delegate above.
    /// </summary>
    public delegate void _DUCCSIMPLEEvents_RunTimeRButtonClickOnShapeEventHandler(object sender, _DUCCSIMPLEEvents_RunTimeRButtonClickOnShapeEvent e);
}
