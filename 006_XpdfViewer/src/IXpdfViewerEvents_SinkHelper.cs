using System.Runtime.InteropServices;
using System.Security;

namespace XpdfViewer
{
    /// <summary>
    /// Receives the viewer's COM event calls through IXpdfViewerEvents and forwards each one to the
    /// matching delegate field. An event whose field is null is dropped without error, so the
    /// viewer never waits on a missing handler.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IXpdfViewerEvents_SinkHelper : IXpdfViewerEvents
    {
        /// <summary>
        /// Only code in this assembly can create the sink. Every field starts cleared, so no event
        /// is forwarded until a handler is stored.
        /// </summary>
        internal IXpdfViewerEvents_SinkHelper()
        {
            // The cookie stays zero until the sink is registered with the viewer. The code that
            // unregisters the sink later needs the value stored here, so it must not be
            // overwritten while the sink is registered.
            m_dwCookie = 0;
            m_pageChangeDelegate = null;
            m_midPageChangeDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseDown2Delegate = null;
            m_MouseDownWinDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseUp2Delegate = null;
            m_MouseUpWinDelegate = null;
            m_MouseDoubleClick2Delegate = null;
            m_MouseDoubleClickWinDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseMove2Delegate = null;
            m_MouseMoveWinDelegate = null;
            m_MouseWheelDelegate = null;
            m_touchZoomDelegate = null;
            m_linkClickDelegate = null;
            m_selectDoneDelegate = null;
            m_regionSelectedDelegate = null;
            m_regionDoubleClickDelegate = null;
            m_regionChangedDelegate = null;
            m_printStatusDelegate = null;
            m_printGDIOverlayDelegate = null;
            m_redrawDelegate = null;
            m_errorMsgDelegate = null;
        }

        public void pageChange()
        {
            // Each handler reads its field once, tests it for null and calls it. A field cleared
            // between the test and the call can still raise a NullReferenceException, so clearing
            // fields while events arrive needs care.
            if (this.m_pageChangeDelegate != null) { this.m_pageChangeDelegate(); return; }
        }

        public void midPageChange(int a)
        {
            if (this.m_midPageChangeDelegate != null) { this.m_midPageChangeDelegate(a); return; }
        }

        public void KeyDown(short a, short b)
        {
            if (this.m_KeyDownDelegate != null) { this.m_KeyDownDelegate(a, b); return; }
        }

        public void KeyUp(short a, short b)
        {
            if (this.m_KeyUpDelegate != null) { this.m_KeyUpDelegate(a, b); return; }
        }

        public void KeyPress(short a)
        {
            if (this.m_KeyPressDelegate != null) { this.m_KeyPressDelegate(a); return; }
        }

        public void MouseDown(short a, short b, double c, double d)
        {
            // Arguments go to the delegate unchanged and in the same order; this method does no
            // conversion or range check. The same holds for every other event method here.
            if (this.m_MouseDownDelegate != null) { this.m_MouseDownDelegate(a, b, c, d); return; }
        }

        /// <summary>
        /// The 2 variants carry an extra int ahead of the two doubles. The Win variants pass ints
        /// in place of doubles. Each variant has its own field, so a handler on one variant does
        /// not receive calls made through another.
        /// </summary>
        public void MouseDown2(short a, short b, int c, double d, double e)
        {
            if (this.m_MouseDown2Delegate != null) { this.m_MouseDown2Delegate(a, b, c, d, e); return; }
        }

        public void MouseDownWin(short a, short b, int c, int d)
        {
            if (this.m_MouseDownWinDelegate != null) { this.m_MouseDownWinDelegate(a, b, c, d); return; }
        }

        public void MouseUp(short a, short b, double c, double d)
        {
            if (this.m_MouseUpDelegate != null) { this.m_MouseUpDelegate(a, b, c, d); return; }
        }

        public void MouseUp2(short a, short b, int c, double d, double e)
        {
            if (this.m_MouseUp2Delegate != null) { this.m_MouseUp2Delegate(a, b, c, d, e); return; }
        }

        public void MouseUpWin(short a, short b, int c, int d)
        {
            if (this.m_MouseUpWinDelegate != null) { this.m_MouseUpWinDelegate(a, b, c, d); return; }
        }

        public void MouseDoubleClick2(short a, short b, int c, double d, double e)
        {
            if (this.m_MouseDoubleClick2Delegate != null) { this.m_MouseDoubleClick2Delegate(a, b, c, d, e); return; }
        }

        public void MouseDoubleClickWin(short a, short b, int c, int d)
        {
            if (this.m_MouseDoubleClickWinDelegate != null) { this.m_MouseDoubleClickWinDelegate(a, b, c, d); return; }
        }

        public void MouseMove(short a, short b, double c, double d)
        {
            if (this.m_MouseMoveDelegate != null) { this.m_MouseMoveDelegate(a, b, c, d); return; }
        }

        public void MouseMove2(short a, short b, int c, double d, double e)
        {
            if (this.m_MouseMove2Delegate != null) { this.m_MouseMove2Delegate(a, b, c, d, e); return; }
        }

        public void MouseMoveWin(short a, short b, int c, int d)
        {
            if (this.m_MouseMoveWinDelegate != null) { this.m_MouseMoveWinDelegate(a, b, c, d); return; }
        }

        public void MouseWheel(int a)
        {
            if (this.m_MouseWheelDelegate != null) { this.m_MouseWheelDelegate(a); return; }
        }

        public void touchZoom(int a, int b, int c, int d)
        {
            if (this.m_touchZoomDelegate != null) { this.m_touchZoomDelegate(a, b, c, d); return; }
        }

        public void linkClick(string a, string b, int c)
        {
            // The strings come from the viewer and are handed on as they are, including null or
            // empty values.
            if (this.m_linkClickDelegate != null) { this.m_linkClickDelegate(a, b, c); return; }
        }

        public void selectDone()
        {
            if (this.m_selectDoneDelegate != null) { this.m_selectDoneDelegate(); return; }
        }

        public void regionSelected(int a)
        {
            if (this.m_regionSelectedDelegate != null) { this.m_regionSelectedDelegate(a); return; }
        }

        public void regionDoubleClick(int a, short b)
        {
            if (this.m_regionDoubleClickDelegate != null) { this.m_regionDoubleClickDelegate(a, b); return; }
        }

        public void regionChanged(int a)
        {
            if (this.m_regionChangedDelegate != null) { this.m_regionChangedDelegate(a); return; }
        }

        /// <summary>
        /// These parameters are split over several lines, but the list must keep the event
        /// interface's order and types. Changing either breaks the match with the viewer's calls.
        /// </summary>
        public void printStatus(int a
                                , int b
                                , int c
                                )
        {
            if (this.m_printStatusDelegate != null) { this.m_printStatusDelegate(a, b, c); return; }
        }

        public void printGDIOverlay(int a
                                , int b
                                , int c
                                , int d
                                , int e
                                , int f
                                )
        {
            // All six ints go through in the order the viewer sends them; nothing here checks
            // them.
            if (this.m_printGDIOverlayDelegate != null) { this.m_printGDIOverlayDelegate(a, b, c, d, e, f); return; }
        }

        public void redraw(int a, int b, int c, int d, int e)
        {
            if (this.m_redrawDelegate != null) { this.m_redrawDelegate(a, b, c, d, e); return; }
        }

        public void errorMsg(int a
                                , int b
                                , string c
                                )
        {
            // Error reports are dropped when no handler is stored, so errors go unnoticed unless a
            // handler is attached.
            if (this.m_errorMsgDelegate != null) { this.m_errorMsgDelegate(a, b, c); return; }
        }
        /// <summary>
        /// The delegate fields are public so the code that manages event subscriptions can combine
        /// handlers into them and remove them directly. Each field holds every handler for one
        /// event, and a multicast delegate calls them in the order they were added.
        /// </summary>
        public IXpdfViewerEvents_pageChangeEventHandler m_pageChangeDelegate;
        public IXpdfViewerEvents_midPageChangeEventHandler m_midPageChangeDelegate;
        public IXpdfViewerEvents_KeyDownEventHandler m_KeyDownDelegate;
        public IXpdfViewerEvents_KeyUpEventHandler m_KeyUpDelegate;
        public IXpdfViewerEvents_KeyPressEventHandler m_KeyPressDelegate;
        public IXpdfViewerEvents_MouseDownEventHandler m_MouseDownDelegate;
        public IXpdfViewerEvents_MouseDown2EventHandler m_MouseDown2Delegate;
        public IXpdfViewerEvents_MouseDownWinEventHandler m_MouseDownWinDelegate;
        public IXpdfViewerEvents_MouseUpEventHandler m_MouseUpDelegate;
        public IXpdfViewerEvents_MouseUp2EventHandler m_MouseUp2Delegate;
        public IXpdfViewerEvents_MouseUpWinEventHandler m_MouseUpWinDelegate;
        public IXpdfViewerEvents_MouseDoubleClick2EventHandler m_MouseDoubleClick2Delegate;
        public IXpdfViewerEvents_MouseDoubleClickWinEventHandler m_MouseDoubleClickWinDelegate;
        public IXpdfViewerEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public IXpdfViewerEvents_MouseMove2EventHandler m_MouseMove2Delegate;
        public IXpdfViewerEvents_MouseMoveWinEventHandler m_MouseMoveWinDelegate;
        public IXpdfViewerEvents_MouseWheelEventHandler m_MouseWheelDelegate;
        public IXpdfViewerEvents_touchZoomEventHandler m_touchZoomDelegate;
        public IXpdfViewerEvents_linkClickEventHandler m_linkClickDelegate;
        public IXpdfViewerEvents_selectDoneEventHandler m_selectDoneDelegate;
        public IXpdfViewerEvents_regionSelectedEventHandler m_regionSelectedDelegate;
        public IXpdfViewerEvents_regionDoubleClickEventHandler m_regionDoubleClickDelegate;
        public IXpdfViewerEvents_regionChangedEventHandler m_regionChangedDelegate;
        public IXpdfViewerEvents_printStatusEventHandler m_printStatusDelegate;
        public IXpdfViewerEvents_printGDIOverlayEventHandler m_printGDIOverlayDelegate;
        public IXpdfViewerEvents_redrawEventHandler m_redrawDelegate;
        public IXpdfViewerEvents_errorMsgEventHandler m_errorMsgDelegate;
        /// <summary>
        /// Holds the registration value returned when the sink is connected to the viewer. Zero
        /// means the sink is not registered.
        /// </summary>
        public int m_dwCookie;
    }
}
