/*
 * Receives viewer event notifications through the IXpdfViewerEvents interface and hands each one
 * to a matching public delegate field. Every event method checks its own field. When the field is
 * set, the method calls it with the same arguments in the same order. When the field is null, the
 * call is dropped without error. The constructor starts every field at null and the integer field
 * at zero, so nothing is forwarded until a delegate is stored. Because the fields are public,
 * handlers can be assigned or cleared at any time.
 */
using System.Runtime.InteropServices;
using System.Security;

namespace XpdfViewer
{
    /// <summary>
    /// FHidden marks the type as hidden in an exported type library. ClassInterfaceType.None stops
    /// a class interface from being generated, so COM callers reach this object only through the
    /// interfaces it implements.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IXpdfViewerEvents_SinkHelper : IXpdfViewerEvents
    {
        /// <summary>
        /// Internal, so only code in this assembly can create a helper. A new instance forwards
        /// nothing until its delegate fields are assigned.
        /// </summary>
        internal IXpdfViewerEvents_SinkHelper()
        {
            // These assignments repeat the defaults the runtime already gives new fields. They
            // make the starting state explicit: zero and no handlers.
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

        /// <summary>
        /// Parameterless notification. Like every method here, a null field means the event is
        /// ignored and no exception is raised.
        /// </summary>
        public void pageChange()
        {
            // If the delegate combines several handlers, each runs in order. An exception from one
            // handler stops the rest and propagates to this method's caller.
            if (this.m_pageChangeDelegate != null) { this.m_pageChangeDelegate(); return; }
        }

        /// <summary>
        /// The page number is passed through unchanged, with no range check here.
        /// </summary>
        public void midPageChange(int page)
        {
            if (this.m_midPageChangeDelegate != null) { this.m_midPageChangeDelegate(page); return; }
        }

        /// <summary>
        /// The keycode and shift values are forwarded as the 16-bit values received.
        /// </summary>
        public void KeyDown(short keycode, short shift)
        {
            if (this.m_KeyDownDelegate != null) { this.m_KeyDownDelegate(keycode, shift); return; }
        }

        public void KeyUp(short keycode, short shift)
        {
            if (this.m_KeyUpDelegate != null) { this.m_KeyUpDelegate(keycode, shift); return; }
        }

        public void KeyPress(short keyascii)
        {
            if (this.m_KeyPressDelegate != null) { this.m_KeyPressDelegate(keyascii); return; }
        }

        /// <summary>
        /// The three MouseDown variants differ only in arguments. They carry double coordinates, a
        /// page number plus double coordinates, or integer window coordinates. Each variant has its
        /// own field, so a handler on one does not see calls to the others.
        /// </summary>
        public void MouseDown(short button, short shift, double x, double y)
        {
            if (this.m_MouseDownDelegate != null) { this.m_MouseDownDelegate(button, shift, x, y); return; }
        }

        /// <summary>
        /// The page number comes before x and y here, and that order is kept when calling the
        /// delegate.
        /// </summary>
        public void MouseDown2(short button, short shift, int page, double x, double y)
        {
            if (this.m_MouseDown2Delegate != null) { this.m_MouseDown2Delegate(button, shift, page, x, y); return; }
        }

        public void MouseDownWin(short button, short shift, int winX, int winY)
        {
            if (this.m_MouseDownWinDelegate != null) { this.m_MouseDownWinDelegate(button, shift, winX, winY); return; }
        }

        /// <summary>
        /// The MouseUp, MouseDoubleClick and MouseMove methods below follow the same split by
        /// argument form as MouseDown. Each one reads only its own field.
        /// </summary>
        public void MouseUp(short button, short shift, double x, double y)
        {
            if (this.m_MouseUpDelegate != null) { this.m_MouseUpDelegate(button, shift, x, y); return; }
        }

        public void MouseUp2(short button, short shift, int page, double x, double y)
        {
            if (this.m_MouseUp2Delegate != null) { this.m_MouseUp2Delegate(button, shift, page, x, y); return; }
        }

        public void MouseUpWin(short button, short shift, int winX, int winY)
        {
            if (this.m_MouseUpWinDelegate != null) { this.m_MouseUpWinDelegate(button, shift, winX, winY); return; }
        }

        public void MouseDoubleClick2(short button, short shift, int page, double x, double y)
        {
            if (this.m_MouseDoubleClick2Delegate != null) { this.m_MouseDoubleClick2Delegate(button, shift, page, x, y); return; }
        }

        public void MouseDoubleClickWin(short button, short shift, int winX, int winY)
        {
            if (this.m_MouseDoubleClickWinDelegate != null) { this.m_MouseDoubleClickWinDelegate(button, shift, winX, winY); return; }
        }

        public void MouseMove(short button, short shift, double x, double y)
        {
            if (this.m_MouseMoveDelegate != null) { this.m_MouseMoveDelegate(button, shift, x, y); return; }
        }

        public void MouseMove2(short button, short shift, int page, double x, double y)
        {
            if (this.m_MouseMove2Delegate != null) { this.m_MouseMove2Delegate(button, shift, page, x, y); return; }
        }

        public void MouseMoveWin(short button, short shift, int winX, int winY)
        {
            if (this.m_MouseMoveWinDelegate != null) { this.m_MouseMoveWinDelegate(button, shift, winX, winY); return; }
        }

        /// <summary>
        /// The distance is forwarded as-is, sign included.
        /// </summary>
        public void MouseWheel(int distance)
        {
            if (this.m_MouseWheelDelegate != null) { this.m_MouseWheelDelegate(distance); return; }
        }

        /// <summary>
        /// The status and distance values are forwarded without interpretation, together with
        /// integer window coordinates.
        /// </summary>
        public void touchZoom(int status, int winX, int winY, int distance)
        {
            if (this.m_touchZoomDelegate != null) { this.m_touchZoomDelegate(status, winX, winY, distance); return; }
        }

        /// <summary>
        /// The linkType and dest strings are handed to the delegate without null or content checks,
        /// together with the page value.
        /// </summary>
        public void linkClick(string linkType, string dest, int page)
        {
            if (this.m_linkClickDelegate != null) { this.m_linkClickDelegate(linkType, dest, page); return; }
        }

        public void selectDone()
        {
            if (this.m_selectDoneDelegate != null) { this.m_selectDoneDelegate(); return; }
        }

        /// <summary>
        /// The region handle is an integer passed straight through. This class keeps no record of
        /// regions.
        /// </summary>
        public void regionSelected(int regionHandle)
        {
            if (this.m_regionSelectedDelegate != null) { this.m_regionSelectedDelegate(regionHandle); return; }
        }

        /// <summary>
        /// The handle comes first and the button second, matching the delegate's parameter order.
        /// </summary>
        public void regionDoubleClick(int regionHandle, short button)
        {
            if (this.m_regionDoubleClickDelegate != null) { this.m_regionDoubleClickDelegate(regionHandle, button); return; }
        }

        public void regionChanged(int regionHandle)
        {
            if (this.m_regionChangedDelegate != null) { this.m_regionChangedDelegate(regionHandle); return; }
        }

        /// <summary>
        /// The three page numbers go to the delegate in the order nextPage, firstPage, lastPage,
        /// the same order they arrive in.
        /// </summary>
        public void printStatus(int nextPage
                                , int firstPage
                                , int lastPage
                                )
        {
            if (this.m_printStatusDelegate != null) { this.m_printStatusDelegate(nextPage, firstPage, lastPage); return; }
        }

        /// <summary>
        /// The dc, page number, size and DPI values are plain ints. This class does not use them
        /// itself; it only forwards them in the order received.
        /// </summary>
        public void printGDIOverlay(int dc
                                , int pageNum
                                , int pageWidth
                                , int pageHeight
                                , int hDPI
                                , int vDPI
                                )
        {
            if (this.m_printGDIOverlayDelegate != null) { this.m_printGDIOverlayDelegate(dc, pageNum, pageWidth, pageHeight, hDPI, vDPI); return; }
        }

        /// <summary>
        /// The rectangle is forwarded as left, top, right, bottom after the dc value, with no check
        /// that right exceeds left or bottom exceeds top.
        /// </summary>
        public void redraw(int dc, int left, int top, int right, int bottom)
        {
            if (this.m_redrawDelegate != null) { this.m_redrawDelegate(dc, left, top, right, bottom); return; }
        }

        /// <summary>
        /// The category, position and message are forwarded unchanged. A null msg reaches the
        /// delegate as null.
        /// </summary>
        public void errorMsg(int category
                                , int pos
                                , string msg
                                )
        {
            if (this.m_errorMsgDelegate != null) { this.m_errorMsgDelegate(category, pos, msg); return; }
        }
        /// <summary>
        /// Each field pairs with the event method of the same stem and is read only by that method.
        /// Assigning null stops forwarding for that event. Assigning a combined delegate makes
        /// every handler in it run.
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
        /// Nothing in this class reads this value; the constructor only sets it to zero.
        /// </summary>
        public int m_dwCookie;
    }
}
