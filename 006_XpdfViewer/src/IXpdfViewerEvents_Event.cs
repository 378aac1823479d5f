/*
 * Exposes the viewer component's outgoing events as ordinary .NET events, one member per handler
 * delegate type. The ComEventInterface attribute names both the source interface and the provider
 * class, so adding or removing a handler on any member reaches the provider's add_ or remove_
 * method of the same name. ComVisible(false) keeps this interface from being exposed to COM.
 */
using System.Runtime.InteropServices;

namespace XpdfViewer
{
    /// <summary>
    /// The control's events as .NET events, one per handler delegate. The runtime hands a handler
    /// added here to IXpdfViewerEvents_EventProvider, which advises a sink for it.
    /// </summary>
    [ComEventInterface(typeof(IXpdfViewerEvents), typeof(IXpdfViewerEvents_EventProvider))]
    [ComVisible(false)]
    public interface IXpdfViewerEvents_Event
    {
        /// <summary>
        /// Each member name here must match the provider's explicit implementation and its add_ and
        /// remove_ methods, because the provider binds to them one to one.
        /// </summary>
        event IXpdfViewerEvents_pageChangeEventHandler pageChange;
        event IXpdfViewerEvents_midPageChangeEventHandler midPageChange;
        event IXpdfViewerEvents_KeyDownEventHandler KeyDown;
        event IXpdfViewerEvents_KeyUpEventHandler KeyUp;
        event IXpdfViewerEvents_KeyPressEventHandler KeyPress;
        /// <summary>
        /// MouseDown, MouseDown2 and MouseDownWin are separate events with separate delegate types,
        /// so a handler on one is never detached through another.
        /// </summary>
        event IXpdfViewerEvents_MouseDownEventHandler MouseDown;
        event IXpdfViewerEvents_MouseDown2EventHandler MouseDown2;
        event IXpdfViewerEvents_MouseDownWinEventHandler MouseDownWin;
        event IXpdfViewerEvents_MouseUpEventHandler MouseUp;
        event IXpdfViewerEvents_MouseUp2EventHandler MouseUp2;
        event IXpdfViewerEvents_MouseUpWinEventHandler MouseUpWin;
        event IXpdfViewerEvents_MouseDoubleClick2EventHandler MouseDoubleClick2;
        event IXpdfViewerEvents_MouseDoubleClickWinEventHandler MouseDoubleClickWin;
        /// <summary>
        /// Each handler added to any event advises its own sink, so a handler added twice runs
        /// twice per event.
        /// </summary>
        event IXpdfViewerEvents_MouseMoveEventHandler MouseMove;
        event IXpdfViewerEvents_MouseMove2EventHandler MouseMove2;
        event IXpdfViewerEvents_MouseMoveWinEventHandler MouseMoveWin;
        event IXpdfViewerEvents_MouseWheelEventHandler MouseWheel;
        event IXpdfViewerEvents_touchZoomEventHandler touchZoom;
        event IXpdfViewerEvents_linkClickEventHandler linkClick;
        event IXpdfViewerEvents_selectDoneEventHandler selectDone;
        event IXpdfViewerEvents_regionSelectedEventHandler regionSelected;
        event IXpdfViewerEvents_regionDoubleClickEventHandler regionDoubleClick;
        event IXpdfViewerEvents_regionChangedEventHandler regionChanged;
        event IXpdfViewerEvents_printStatusEventHandler printStatus;
        event IXpdfViewerEvents_printGDIOverlayEventHandler printGDIOverlay;
        event IXpdfViewerEvents_redrawEventHandler redraw;
        event IXpdfViewerEvents_errorMsgEventHandler errorMsg;
    }
}
