/*
 * Turns each callback of the XpdfViewer.IXpdfViewerEvents interface into a .NET-style call on an
 * AxXpdfViewer instance. Each callback that carries data has a matching class that stores the
 * callback's arguments in public fields, and a delegate type whose second parameter is that class.
 * The sink class keeps a single reference to its parent, fixed in its constructor. Each interface
 * method builds one argument object and hands it, with the parent as sender, to the parent's
 * matching RaiseOn method. pageChange and selectDone carry no data and pass a fresh
 * System.EventArgs instead.
 */
namespace AxXpdfViewer
{
using System;

using System.Runtime.InteropServices;

	/// <summary>
	/// Holds the page number from midPageChange exactly as received; the constructor does no range
	/// check, so zero or negative values reach handlers unchanged.
	/// </summary>
	public class IXpdfViewerEvents_midPageChangeEvent {
		public int page;
		public IXpdfViewerEvents_midPageChangeEvent(int page) {
			this.page = page;
		}
	}

	/// <summary>
	/// keycode and shift stay 16-bit shorts as the interface delivers them, with no conversion to
	/// Keys values; KeyUpEvent below has the same layout.
	/// </summary>
	public class IXpdfViewerEvents_KeyDownEvent {
		public short keycode;
		public short shift;
		public IXpdfViewerEvents_KeyDownEvent(short keycode, short shift) {
			this.keycode = keycode;
			this.shift = shift;
		}
	}

	public class IXpdfViewerEvents_KeyUpEvent {
		public short keycode;
		public short shift;
		public IXpdfViewerEvents_KeyUpEvent(short keycode, short shift) {
			this.keycode = keycode;
			this.shift = shift;
		}
	}

	/// <summary>
	/// Unlike KeyDown and KeyUp, a key press carries only keyascii and no shift state.
	/// </summary>
	public class IXpdfViewerEvents_KeyPressEvent {
		public short keyascii;
		public IXpdfViewerEvents_KeyPressEvent(short keyascii) {
			this.keyascii = keyascii;
		}
	}

	/// <summary>
	/// The plain mouse family carries double x and y with no page; the "2" variants add an int
	/// page, and the "Win" variants use int winX and winY instead.
	/// </summary>
	public class IXpdfViewerEvents_MouseDownEvent {
		public short button;
		public short shift;
		public double x;
		public double y;
		public IXpdfViewerEvents_MouseDownEvent(short button, short shift, double x, double y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	/// <summary>
	/// Constructor order button, shift, page, x, y matches the callback's order, and MouseDown2
	/// passes the values positionally; because button and shift are both short, swapping them in
	/// one place but not the other would still compile and silently mix the two fields.
	/// </summary>
	public class IXpdfViewerEvents_MouseDown2Event {
		public short button;
		public short shift;
		public int page;
		public double x;
		public double y;
		public IXpdfViewerEvents_MouseDown2Event(short button, short shift, int page, double x, double y) {
			this.button = button;
			this.shift = shift;
			this.page = page;
			this.x = x;
			this.y = y;
		}
	}

	/// <summary>
	/// All four values are integers, so the conversion from double coordinates seen in the other
	/// families does not occur here; values are stored exactly as passed.
	/// </summary>
	public class IXpdfViewerEvents_MouseDownWinEvent {
		public short button;
		public short shift;
		public int winX;
		public int winY;
		public IXpdfViewerEvents_MouseDownWinEvent(short button, short shift, int winX, int winY) {
			this.button = button;
			this.shift = shift;
			this.winX = winX;
			this.winY = winY;
		}
	}

	public class IXpdfViewerEvents_MouseUpEvent {
		public short button;
		public short shift;
		public double x;
		public double y;
		public IXpdfViewerEvents_MouseUpEvent(short button, short shift, double x, double y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class IXpdfViewerEvents_MouseUp2Event {
		public short button;
		public short shift;
		public int page;
		public double x;
		public double y;
		public IXpdfViewerEvents_MouseUp2Event(short button, short shift, int page, double x, double y) {
			this.button = button;
			this.shift = shift;
			this.page = page;
			this.x = x;
			this.y = y;
		}
	}

	public class IXpdfViewerEvents_MouseUpWinEvent {
		public short button;
		public short shift;
		public int winX;
		public int winY;
		public IXpdfViewerEvents_MouseUpWinEvent(short button, short shift, int winX, int winY) {
			this.button = button;
			this.shift = shift;
			this.winX = winX;
			this.winY = winY;
		}
	}

	/// <summary>
	/// There is no plain double-click class with x and y only; double clicks come only in the page
	/// and window forms.
	/// </summary>
	public class IXpdfViewerEvents_MouseDoubleClick2Event {
		public short button;
		public short shift;
		public int page;
		public double x;
		public double y;
		public IXpdfViewerEvents_MouseDoubleClick2Event(short button, short shift, int page, double x, double y) {
			this.button = button;
			this.shift = shift;
			this.page = page;
			this.x = x;
			this.y = y;
		}
	}

	public class IXpdfViewerEvents_MouseDoubleClickWinEvent {
		public short button;
		public short shift;
		public int winX;
		public int winY;
		public IXpdfViewerEvents_MouseDoubleClickWinEvent(short button, short shift, int winX, int winY) {
			this.button = button;
			this.shift = shift;
			this.winX = winX;
			this.winY = winY;
		}
	}

	/// <summary>
	/// Move events share the down and up layout field for field, including button, so a handler can
	/// read which button is held during a drag.
	/// </summary>
	public class IXpdfViewerEvents_MouseMoveEvent {
		public short button;
		public short shift;
		public double x;
		public double y;
		public IXpdfViewerEvents_MouseMoveEvent(short button, short shift, double x, double y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class IXpdfViewerEvents_MouseMove2Event {
		public short button;
		public short shift;
		public int page;
		public double x;
		public double y;
		public IXpdfViewerEvents_MouseMove2Event(short button, short shift, int page, double x, double y) {
			this.button = button;
			this.shift = shift;
			this.page = page;
			this.x = x;
			this.y = y;
		}
	}

	public class IXpdfViewerEvents_MouseMoveWinEvent {
		public short button;
		public short shift;
		public int winX;
		public int winY;
		public IXpdfViewerEvents_MouseMoveWinEvent(short button, short shift, int winX, int winY) {
			this.button = button;
			this.shift = shift;
			this.winX = winX;
			this.winY = winY;
		}
	}

	/// <summary>
	/// The wheel distance is kept with its sign as given; nothing here normalises it to notches or
	/// clamps it.
	/// </summary>
	public class IXpdfViewerEvents_MouseWheelEvent {
		public int distance;
		public IXpdfViewerEvents_MouseWheelEvent(int distance) {
			this.distance = distance;
		}
	}

	/// <summary>
	/// Four ints arrive in the order status, winX, winY, distance; since all share one type, a
	/// positional mistake in touchZoom would compile and go unnoticed.
	/// </summary>
	public class IXpdfViewerEvents_touchZoomEvent {
		public int status;
		public int winX;
		public int winY;
		public int distance;
		public IXpdfViewerEvents_touchZoomEvent(int status, int winX, int winY, int distance) {
			this.status = status;
			this.winX = winX;
			this.winY = winY;
			this.distance = distance;
		}
	}

	/// <summary>
	/// linkType and dest are stored by reference; strings are immutable, so sharing them with the
	/// caller is harmless, and a null or empty value is kept as is.
	/// </summary>
	public class IXpdfViewerEvents_linkClickEvent {
		public string linkType;
		public string dest;
		public int page;
		public IXpdfViewerEvents_linkClickEvent(string linkType, string dest, int page) {
			this.linkType = linkType;
			this.dest = dest;
			this.page = page;
		}
	}

	/// <summary>
	/// regionHandle is an opaque int passed through untouched; this class does not look it up or
	/// check it.
	/// </summary>
	public class IXpdfViewerEvents_regionSelectedEvent {
		public int regionHandle;
		public IXpdfViewerEvents_regionSelectedEvent(int regionHandle) {
			this.regionHandle = regionHandle;
		}
	}

	/// <summary>
	/// Same handle as regionSelected plus the short button code that made the double click.
	/// </summary>
	public class IXpdfViewerEvents_regionDoubleClickEvent {
		public int regionHandle;
		public short button;
		public IXpdfViewerEvents_regionDoubleClickEvent(int regionHandle, short button) {
			this.regionHandle = regionHandle;
			this.button = button;
		}
	}

	public class IXpdfViewerEvents_regionChangedEvent {
		public int regionHandle;
		public IXpdfViewerEvents_regionChangedEvent(int regionHandle) {
			this.regionHandle = regionHandle;
		}
	}

	/// <summary>
	/// The three page numbers are stored without checking that firstPage is at most lastPage or
	/// that nextPage lies between them.
	/// </summary>
	public class IXpdfViewerEvents_printStatusEvent {
		public int nextPage;
		public int firstPage;
		public int lastPage;
		public IXpdfViewerEvents_printStatusEvent(int nextPage, int firstPage, int lastPage) {
			this.nextPage = nextPage;
			this.firstPage = firstPage;
			this.lastPage = lastPage;
		}
	}

	/// <summary>
	/// Six ints in the order dc, pageNum, pageWidth, pageHeight, hDPI, vDPI; all share one type, so
	/// order is kept only by position.
	/// </summary>
	public class IXpdfViewerEvents_printGDIOverlayEvent {
		public int dc;
		public int pageNum;
		public int pageWidth;
		public int pageHeight;
		public int hDPI;
		public int vDPI;
		public IXpdfViewerEvents_printGDIOverlayEvent(int dc, int pageNum, int pageWidth, int pageHeight, int hDPI, int vDPI) {
			this.dc = dc;
			this.pageNum = pageNum;
			this.pageWidth = pageWidth;
			this.pageHeight = pageHeight;
			this.hDPI = hDPI;
			this.vDPI = vDPI;
		}
	}

	/// <summary>
	/// Stores dc and the four edges in left, top, right, bottom order; no check that left is below
	/// right or top below bottom.
	/// </summary>
	public class IXpdfViewerEvents_redrawEvent {
		public int dc;
		public int left;
		public int top;
		public int right;
		public int bottom;
		public IXpdfViewerEvents_redrawEvent(int dc, int left, int top, int right, int bottom) {
			this.dc = dc;
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
		}
	}

	/// <summary>
	/// category and pos are ints and msg is a string stored as given, null included.
	/// </summary>
	public class IXpdfViewerEvents_errorMsgEvent {
		public int category;
		public int pos;
		public string msg;
		public IXpdfViewerEvents_errorMsgEvent(int category, int pos, string msg) {
			this.category = category;
			this.pos = pos;
			this.msg = msg;
		}
	}

	
	/// <summary>
	/// With ClassInterfaceType.None no class interface is generated, so COM clients reach this
	/// object only through IXpdfViewerEvents.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxXpdfViewerEventMulticaster : XpdfViewer.IXpdfViewerEvents {
		
		/// <summary>
		/// The single piece of state; every callback dereferences it, so a null parent surfaces as
		/// a NullReferenceException on the first event rather than here.
		/// </summary>
		AxXpdfViewer parent;
		
		/// <summary>
		/// Stores the parent without checking it; the object must be built with its parent before
		/// the viewer can call back into it.
		/// </summary>
		public AxXpdfViewerEventMulticaster(AxXpdfViewer parent) {
			this.parent = parent;
		}
		
		/// <summary>
		/// A new EventArgs is created on every call, so no instance is shared between raises.
		/// </summary>
		public virtual void pageChange() {
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnpageChange(parent, e);
		}
		
		/// <summary>
		/// Wraps the page in its argument object and raises it with parent, not this sink, as
		/// sender, so handlers see the control as the source.
		/// </summary>
		public virtual void midPageChange(int page) {
			IXpdfViewerEvents_midPageChangeEvent e = new IXpdfViewerEvents_midPageChangeEvent(page);
			parent.RaiseOnmidPageChange(parent, e);
		}
		
		/// <summary>
		/// The argument object is dropped after the raise, so a handler that writes to e.keycode or
		/// e.shift changes nothing on the calling side of this void method.
		/// </summary>
		public virtual void KeyDown(short keycode, short shift) {
			IXpdfViewerEvents_KeyDownEvent e = new IXpdfViewerEvents_KeyDownEvent(keycode, shift);
			parent.RaiseOnKeyDownEvent(parent, e);
		}
		
		public virtual void KeyUp(short keycode, short shift) {
			IXpdfViewerEvents_KeyUpEvent e = new IXpdfViewerEvents_KeyUpEvent(keycode, shift);
			parent.RaiseOnKeyUpEvent(parent, e);
		}
		
		public virtual void KeyPress(short keyascii) {
			IXpdfViewerEvents_KeyPressEvent e = new IXpdfViewerEvents_KeyPressEvent(keyascii);
			parent.RaiseOnKeyPressEvent(parent, e);
		}
		
		/// <summary>
		/// For example MouseDown(1, 0, 10.5, 20.0) yields an object with button 1, shift 0, x 10.5,
		/// y 20.0, passed to RaiseOnMouseDownEvent with parent as sender.
		/// </summary>
		public virtual void MouseDown(short button, short shift, double x, double y) {
			IXpdfViewerEvents_MouseDownEvent e = new IXpdfViewerEvents_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
		}
		
		/// <summary>
		/// For example MouseDown2(1, 0, 3, 72.0, 144.0) yields button 1, shift 0, page 3, x 72.0, y
		/// 144.0, handed to RaiseOnMouseDown2.
		/// </summary>
		public virtual void MouseDown2(short button, short shift, int page, double x, double y) {
			IXpdfViewerEvents_MouseDown2Event e = new IXpdfViewerEvents_MouseDown2Event(button, shift, page, x, y);
			parent.RaiseOnMouseDown2(parent, e);
		}
		
		/// <summary>
		/// Window-coordinate form: integers are copied straight into the argument object, then
		/// raised with parent as sender.
		/// </summary>
		public virtual void MouseDownWin(short button, short shift, int winX, int winY) {
			IXpdfViewerEvents_MouseDownWinEvent e = new IXpdfViewerEvents_MouseDownWinEvent(button, shift, winX, winY);
			parent.RaiseOnMouseDownWin(parent, e);
		}
		
		public virtual void MouseUp(short button, short shift, double x, double y) {
			IXpdfViewerEvents_MouseUpEvent e = new IXpdfViewerEvents_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
		}
		
		public virtual void MouseUp2(short button, short shift, int page, double x, double y) {
			IXpdfViewerEvents_MouseUp2Event e = new IXpdfViewerEvents_MouseUp2Event(button, shift, page, x, y);
			parent.RaiseOnMouseUp2(parent, e);
		}
		
		public virtual void MouseUpWin(short button, short shift, int winX, int winY) {
			IXpdfViewerEvents_MouseUpWinEvent e = new IXpdfViewerEvents_MouseUpWinEvent(button, shift, winX, winY);
			parent.RaiseOnMouseUpWin(parent, e);
		}
		
		/// <summary>
		/// Double clicks are forwarded in page form here and in window form below; each builds its
		/// own argument object.
		/// </summary>
		public virtual void MouseDoubleClick2(short button, short shift, int page, double x, double y) {
			IXpdfViewerEvents_MouseDoubleClick2Event e = new IXpdfViewerEvents_MouseDoubleClick2Event(button, shift, page, x, y);
			parent.RaiseOnMouseDoubleClick2(parent, e);
		}
		
		public virtual void MouseDoubleClickWin(short button, short shift, int winX, int winY) {
			IXpdfViewerEvents_MouseDoubleClickWinEvent e = new IXpdfViewerEvents_MouseDoubleClickWinEvent(button, shift, winX, winY);
			parent.RaiseOnMouseDoubleClickWin(parent, e);
		}
		
		/// <summary>
		/// Move callbacks may arrive often; each one still allocates a fresh argument object before
		/// raising.
		/// </summary>
		public virtual void MouseMove(short button, short shift, double x, double y) {
			IXpdfViewerEvents_MouseMoveEvent e = new IXpdfViewerEvents_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
		}
		
		public virtual void MouseMove2(short button, short shift, int page, double x, double y) {
			IXpdfViewerEvents_MouseMove2Event e = new IXpdfViewerEvents_MouseMove2Event(button, shift, page, x, y);
			parent.RaiseOnMouseMove2(parent, e);
		}
		
		public virtual void MouseMoveWin(short button, short shift, int winX, int winY) {
			IXpdfViewerEvents_MouseMoveWinEvent e = new IXpdfViewerEvents_MouseMoveWinEvent(button, shift, winX, winY);
			parent.RaiseOnMouseMoveWin(parent, e);
		}
		
		/// <summary>
		/// A distance of -120 reaches handlers as -120; the sign is not altered.
		/// </summary>
		public virtual void MouseWheel(int distance) {
			IXpdfViewerEvents_MouseWheelEvent e = new IXpdfViewerEvents_MouseWheelEvent(distance);
			parent.RaiseOnMouseWheelEvent(parent, e);
		}
		
		/// <summary>
		/// Passes the four ints positionally into the touchZoom argument class and raises it on the
		/// parent.
		/// </summary>
		public virtual void touchZoom(int status, int winX, int winY, int distance) {
			IXpdfViewerEvents_touchZoomEvent e = new IXpdfViewerEvents_touchZoomEvent(status, winX, winY, distance);
			parent.RaiseOntouchZoom(parent, e);
		}
		
		/// <summary>
		/// linkType, dest and page are forwarded as received, with no parsing of dest.
		/// </summary>
		public virtual void linkClick(string linkType, string dest, int page) {
			IXpdfViewerEvents_linkClickEvent e = new IXpdfViewerEvents_linkClickEvent(linkType, dest, page);
			parent.RaiseOnlinkClick(parent, e);
		}
		
		/// <summary>
		/// Carries no data, like pageChange, so only a fresh EventArgs is sent.
		/// </summary>
		public virtual void selectDone() {
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnselectDone(parent, e);
		}
		
		public virtual void regionSelected(int regionHandle) {
			IXpdfViewerEvents_regionSelectedEvent e = new IXpdfViewerEvents_regionSelectedEvent(regionHandle);
			parent.RaiseOnregionSelected(parent, e);
		}
		
		/// <summary>
		/// Forwards both the handle and the button, in that order, matching the constructor.
		/// </summary>
		public virtual void regionDoubleClick(int regionHandle, short button) {
			IXpdfViewerEvents_regionDoubleClickEvent e = new IXpdfViewerEvents_regionDoubleClickEvent(regionHandle, button);
			parent.RaiseOnregionDoubleClick(parent, e);
		}
		
		public virtual void regionChanged(int regionHandle) {
			IXpdfViewerEvents_regionChangedEvent e = new IXpdfViewerEvents_regionChangedEvent(regionHandle);
			parent.RaiseOnregionChangedEvent(parent, e);
		}
		
		/// <summary>
		/// For example printStatus(5, 1, 10) raises an object with nextPage 5, firstPage 1,
		/// lastPage 10.
		/// </summary>
		public virtual void printStatus(int nextPage, int firstPage, int lastPage) {
			IXpdfViewerEvents_printStatusEvent e = new IXpdfViewerEvents_printStatusEvent(nextPage, firstPage, lastPage);
			parent.RaiseOnprintStatus(parent, e);
		}
		
		/// <summary>
		/// The six ints are copied positionally; dc is forwarded as an int and is not used here.
		/// </summary>
		public virtual void printGDIOverlay(int dc, int pageNum, int pageWidth, int pageHeight, int hDPI, int vDPI) {
			IXpdfViewerEvents_printGDIOverlayEvent e = new IXpdfViewerEvents_printGDIOverlayEvent(dc, pageNum, pageWidth, pageHeight, hDPI, vDPI);
			parent.RaiseOnprintGDIOverlay(parent, e);
		}
		
		/// <summary>
		/// Rectangle edges are copied in left, top, right, bottom order into the redraw argument
		/// object.
		/// </summary>
		public virtual void redraw(int dc, int left, int top, int right, int bottom) {
			IXpdfViewerEvents_redrawEvent e = new IXpdfViewerEvents_redrawEvent(dc, left, top, right, bottom);
			parent.RaiseOnredraw(parent, e);
		}
		
		/// <summary>
		/// category, pos and msg pass through unchanged before the parent raises them.
		/// </summary>
		public virtual void errorMsg(int category, int pos, string msg) {
			IXpdfViewerEvents_errorMsgEvent e = new IXpdfViewerEvents_errorMsgEvent(category, pos, msg);
			parent.RaiseOnerrorMsg(parent, e);
		}
	}

	
	/// <summary>
	/// Each delegate takes a sender and the matching argument class; no delegate is declared here
	/// for pageChange or selectDone, which pass plain EventArgs.
	/// </summary>
	public delegate void IXpdfViewerEvents_KeyDownEventHandler(object sender, IXpdfViewerEvents_KeyDownEvent e);

	public delegate void IXpdfViewerEvents_KeyPressEventHandler(object sender, IXpdfViewerEvents_KeyPressEvent e);

	public delegate void IXpdfViewerEvents_KeyUpEventHandler(object sender, IXpdfViewerEvents_KeyUpEvent e);

	public delegate void IXpdfViewerEvents_MouseDoubleClick2EventHandler(object sender, IXpdfViewerEvents_MouseDoubleClick2Event e);

	public delegate void IXpdfViewerEvents_MouseDoubleClickWinEventHandler(object sender, IXpdfViewerEvents_MouseDoubleClickWinEvent e);

	public delegate void IXpdfViewerEvents_MouseDown2EventHandler(object sender, IXpdfViewerEvents_MouseDown2Event e);

	public delegate void IXpdfViewerEvents_MouseDownEventHandler(object sender, IXpdfViewerEvents_MouseDownEvent e);

	public delegate void IXpdfViewerEvents_MouseDownWinEventHandler(object sender, IXpdfViewerEvents_MouseDownWinEvent e);

	public delegate void IXpdfViewerEvents_MouseMove2EventHandler(object sender, IXpdfViewerEvents_MouseMove2Event e);

	public delegate void IXpdfViewerEvents_MouseMoveEventHandler(object sender, IXpdfViewerEvents_MouseMoveEvent e);

	public delegate void IXpdfViewerEvents_MouseMoveWinEventHandler(object sender, IXpdfViewerEvents_MouseMoveWinEvent e);

	public delegate void IXpdfViewerEvents_MouseUp2EventHandler(object sender, IXpdfViewerEvents_MouseUp2Event e);

	public delegate void IXpdfViewerEvents_MouseUpEventHandler(object sender, IXpdfViewerEvents_MouseUpEvent e);

	public delegate void IXpdfViewerEvents_MouseUpWinEventHandler(object sender, IXpdfViewerEvents_MouseUpWinEvent e);

	public delegate void IXpdfViewerEvents_MouseWheelEventHandler(object sender, IXpdfViewerEvents_MouseWheelEvent e);

	public delegate void IXpdfViewerEvents_errorMsgEventHandler(object sender, IXpdfViewerEvents_errorMsgEvent e);

	public delegate void IXpdfViewerEvents_linkClickEventHandler(object sender, IXpdfViewerEvents_linkClickEvent e);

	public delegate void IXpdfViewerEvents_midPageChangeEventHandler(object sender, IXpdfViewerEvents_midPageChangeEvent e);

	public delegate void IXpdfViewerEvents_printGDIOverlayEventHandler(object sender, IXpdfViewerEvents_printGDIOverlayEvent e);

	public delegate void IXpdfViewerEvents_printStatusEventHandler(object sender, IXpdfViewerEvents_printStatusEvent e);

	public delegate void IXpdfViewerEvents_redrawEventHandler(object sender, IXpdfViewerEvents_redrawEvent e);

	public delegate void IXpdfViewerEvents_regionChangedEventHandler(object sender, IXpdfViewerEvents_regionChangedEvent e);

	public delegate void IXpdfViewerEvents_regionDoubleClickEventHandler(object sender, IXpdfViewerEvents_regionDoubleClickEvent e);

	public delegate void IXpdfViewerEvents_regionSelectedEventHandler(object sender, IXpdfViewerEvents_regionSelectedEvent e);

	/// <summary>
	/// The touchZoom handler receives the four-int argument object built by the touchZoom callback.
	/// </summary>
	public delegate void IXpdfViewerEvents_touchZoomEventHandler(object sender, IXpdfViewerEvents_touchZoomEvent e);

}
