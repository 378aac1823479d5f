/*
 * Implements the event interface explicitly, so these events are reachable only through an
 * IXpdfViewerEvents_Event reference, and each accessor forwards to the public add_ or remove_
 * method of the same name. An add therefore advises a new sink under the provider lock, and a
 * remove detaches the first sink holding an equal delegate. The remove that detaches the last sink
 * of any event releases the connection point. The next add of any event then looks it up again
 * through the stored container.
 */
namespace XpdfViewer
{
    /// <summary>
    /// Each event goes to the provider's add_ and remove_ method of the same name.
    /// </summary>
    internal sealed partial class IXpdfViewerEvents_EventProvider
    {
        /// <summary>
        /// Adding the same handler twice advises two sinks, so detaching it fully takes two
        /// removes. Removing a handler that was never added does nothing.
        /// </summary>
        event IXpdfViewerEvents_pageChangeEventHandler IXpdfViewerEvents_Event.pageChange { add { add_pageChange(value); } remove { remove_pageChange(value); } }
        event IXpdfViewerEvents_midPageChangeEventHandler IXpdfViewerEvents_Event.midPageChange { add { add_midPageChange(value); } remove { remove_midPageChange(value); } }
        event IXpdfViewerEvents_KeyDownEventHandler IXpdfViewerEvents_Event.KeyDown { add { add_KeyDown(value); } remove { remove_KeyDown(value); } }
        event IXpdfViewerEvents_KeyUpEventHandler IXpdfViewerEvents_Event.KeyUp { add { add_KeyUp(value); } remove { remove_KeyUp(value); } }
        event IXpdfViewerEvents_KeyPressEventHandler IXpdfViewerEvents_Event.KeyPress { add { add_KeyPress(value); } remove { remove_KeyPress(value); } }
        /// <summary>
        /// The three MouseDown variants forward to different methods that set different helper
        /// fields, so removing a handler from one variant leaves sinks added through the others in
        /// place.
        /// </summary>
        event IXpdfViewerEvents_MouseDownEventHandler IXpdfViewerEvents_Event.MouseDown { add { add_MouseDown(value); } remove { remove_MouseDown(value); } }
        event IXpdfViewerEvents_MouseDown2EventHandler IXpdfViewerEvents_Event.MouseDown2 { add { add_MouseDown2(value); } remove { remove_MouseDown2(value); } }
        event IXpdfViewerEvents_MouseDownWinEventHandler IXpdfViewerEvents_Event.MouseDownWin { add { add_MouseDownWin(value); } remove { remove_MouseDownWin(value); } }
        /// <summary>
        /// The MouseUp variants are kept apart in the same way as the MouseDown ones.
        /// </summary>
        event IXpdfViewerEvents_MouseUpEventHandler IXpdfViewerEvents_Event.MouseUp { add { add_MouseUp(value); } remove { remove_MouseUp(value); } }
        event IXpdfViewerEvents_MouseUp2EventHandler IXpdfViewerEvents_Event.MouseUp2 { add { add_MouseUp2(value); } remove { remove_MouseUp2(value); } }
        event IXpdfViewerEvents_MouseUpWinEventHandler IXpdfViewerEvents_Event.MouseUpWin { add { add_MouseUpWin(value); } remove { remove_MouseUpWin(value); } }
        event IXpdfViewerEvents_MouseDoubleClick2EventHandler IXpdfViewerEvents_Event.MouseDoubleClick2 { add { add_MouseDoubleClick2(value); } remove { remove_MouseDoubleClick2(value); } }
        event IXpdfViewerEvents_MouseDoubleClickWinEventHandler IXpdfViewerEvents_Event.MouseDoubleClickWin { add { add_MouseDoubleClickWin(value); } remove { remove_MouseDoubleClickWin(value); } }
        /// <summary>
        /// Each attached MouseMove handler holds its own advised sink until it is removed, so every
        /// add needs a matching remove.
        /// </summary>
        event IXpdfViewerEvents_MouseMoveEventHandler IXpdfViewerEvents_Event.MouseMove { add { add_MouseMove(value); } remove { remove_MouseMove(value); } }
        event IXpdfViewerEvents_MouseMove2EventHandler IXpdfViewerEvents_Event.MouseMove2 { add { add_MouseMove2(value); } remove { remove_MouseMove2(value); } }
        event IXpdfViewerEvents_MouseMoveWinEventHandler IXpdfViewerEvents_Event.MouseMoveWin { add { add_MouseMoveWin(value); } remove { remove_MouseMoveWin(value); } }
        event IXpdfViewerEvents_MouseWheelEventHandler IXpdfViewerEvents_Event.MouseWheel { add { add_MouseWheel(value); } remove { remove_MouseWheel(value); } }
        event IXpdfViewerEvents_touchZoomEventHandler IXpdfViewerEvents_Event.touchZoom { add { add_touchZoom(value); } remove { remove_touchZoom(value); } }
        event IXpdfViewerEvents_linkClickEventHandler IXpdfViewerEvents_Event.linkClick { add { add_linkClick(value); } remove { remove_linkClick(value); } }
        event IXpdfViewerEvents_selectDoneEventHandler IXpdfViewerEvents_Event.selectDone { add { add_selectDone(value); } remove { remove_selectDone(value); } }
        event IXpdfViewerEvents_regionSelectedEventHandler IXpdfViewerEvents_Event.regionSelected { add { add_regionSelected(value); } remove { remove_regionSelected(value); } }
        event IXpdfViewerEvents_regionDoubleClickEventHandler IXpdfViewerEvents_Event.regionDoubleClick { add { add_regionDoubleClick(value); } remove { remove_regionDoubleClick(value); } }
        event IXpdfViewerEvents_regionChangedEventHandler IXpdfViewerEvents_Event.regionChanged { add { add_regionChanged(value); } remove { remove_regionChanged(value); } }
        event IXpdfViewerEvents_printStatusEventHandler IXpdfViewerEvents_Event.printStatus { add { add_printStatus(value); } remove { remove_printStatus(value); } }
        event IXpdfViewerEvents_printGDIOverlayEventHandler IXpdfViewerEvents_Event.printGDIOverlay { add { add_printGDIOverlay(value); } remove { remove_printGDIOverlay(value); } }
        event IXpdfViewerEvents_redrawEventHandler IXpdfViewerEvents_Event.redraw { add { add_redraw(value); } remove { remove_redraw(value); } }
        /// <summary>
        /// If this remove detaches the only remaining sink of any event, the connection point is
        /// released and both provider fields are cleared. A later add of any event then calls Init
        /// again.
        /// </summary>
        event IXpdfViewerEvents_errorMsgEventHandler IXpdfViewerEvents_Event.errorMsg { add { add_errorMsg(value); } remove { remove_errorMsg(value); } }
    }
}
