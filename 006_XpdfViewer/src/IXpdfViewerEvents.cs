/*
 * Declares the COM event contract of the viewer control: a dispinterface with one method per
 * event, plus one delegate type for each of those events. The control fires an event by invoking a
 * member's DispId, and the interface gives managed code a typed shape for the receiving side. Each
 * delegate repeats its member's parameter list in the same order and types, so a handler of that
 * delegate type can take the arguments unchanged. Nothing here holds state or runs logic;
 * interface and delegates are tied together only by name and signature, so a parameter change to
 * one member must be copied to its delegate.
 */
namespace XpdfViewer
{


	/// <summary>
	/// Source interface the viewer control raises its events through. InterfaceIsIDispatch makes
	/// it a pure dispinterface, so the control calls each member through IDispatch::Invoke by DispId,
	/// never through a vtable slot. The member order here therefore carries no meaning, but every
	/// DispId and parameter list must match the type library exactly. A wrong DispId routes an
	/// event to the wrong handler or drops it, and a wrong parameter type fails argument coercion
	/// at call time.
	/// </summary>
	[global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [global::System.Runtime.InteropServices.GuidAttribute("1C7759A0-2254-11D7-BD2E-08004608C318")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
	public interface IXpdfViewerEvents
	{
		
		/// <summary>
		/// Together the 27 members use every DispId from 1 to 27 exactly once, so a new event needs
		/// 28 or above. PreserveSig keeps each void signature exactly as declared rather than
		/// applying the HRESULT rewrite. InternalCall marks a member with no managed body, and the
		/// same pair is repeated on every member. This event takes no arguments, unlike
		/// midPageChange, which passes a page number.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(1)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void pageChange();
		
		/// <summary>
		/// The page arrives as a 32-bit int. DispId 20 sits far from pageChange's 1, so the two
		/// events cannot be told apart by neighbouring ids, only by their exact numbers.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(20)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void midPageChange([global::System.Runtime.InteropServices.InAttribute()] int page);
		
		/// <summary>
		/// Both arguments are 16-bit shorts, so values are limited to -32768..32767. KeyUp has the
		/// identical list, and only the DispIds 2 and 3 separate the two events. Swapping those ids
		/// would swap the events without any coercion error.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(2)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void KeyDown(
						[global::System.Runtime.InteropServices.InAttribute()] short keycode, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift);
		
		/// <summary>
		/// Same parameter list as KeyDown. Because the types match, a handler bound to the wrong
		/// one of the pair would still run, just on the wrong event.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(3)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void KeyUp(
						[global::System.Runtime.InteropServices.InAttribute()] short keycode, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift);
		
		/// <summary>
		/// Takes only a single short, with no shift argument, unlike KeyDown and KeyUp.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(4)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void KeyPress([global::System.Runtime.InteropServices.InAttribute()] short keyascii);
		
		/// <summary>
		/// First of three forms of the press event. This one carries double x and y and no page.
		/// MouseDown2 adds an int page between shift and x, and MouseDownWin replaces the doubles
		/// with int winX and winY. Dispatch binds arguments by position, so inserting a parameter
		/// anywhere shifts every later one.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(5)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseDown(
						[global::System.Runtime.InteropServices.InAttribute()] short button, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift, 
						[global::System.Runtime.InteropServices.InAttribute()] double x, 
						[global::System.Runtime.InteropServices.InAttribute()] double y);
		
		/// <summary>
		/// Page sits third. A call carrying (1, 0, 4, 10.5, 20.0) reaches the handler as button 1,
		/// shift 0, page 4, x 10.5, y 20.0. Moving page after y would bind those same values to the
		/// wrong names.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(11)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseDown2(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);
		
		/// <summary>
		/// Position comes as two ints with no page. This is the only press form whose coordinates
		/// are whole numbers.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(23)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseDownWin(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);
		
		/// <summary>
		/// Parameter list matches MouseDown: button, shift, then double x and y.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(6)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseUp(
						[global::System.Runtime.InteropServices.InAttribute()] short button, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift, 
						[global::System.Runtime.InteropServices.InAttribute()] double x, 
						[global::System.Runtime.InteropServices.InAttribute()] double y);
		
		/// <summary>
		/// Same five-argument layout as MouseDown2, with page third. The plain, 2 and Win forms of
		/// down, up and move each carry their own id, so all three can fire for one action without
		/// colliding.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(12)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseUp2(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);
		
		/// <summary>
		/// The int-coordinate forms take a run of ids: down 23, up 24, double-click 25, move 26. A
		/// new form of this family would need an id outside that run.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(24)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseUpWin(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);
		
		/// <summary>
		/// Only the page-carrying and Win forms of the double-click are declared here. Its id 19
		/// lies outside the 11 to 13 run used by the other page-carrying forms.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(19)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseDoubleClick2(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);
		
		/// <summary>
		/// Same four-argument list as MouseDownWin, so one handler signature fits down, up,
		/// double-click and move in their Win forms.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(25)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseDoubleClickWin(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);
		
		/// <summary>
		/// The button argument is present on move as well as on press and release, so the move
		/// events keep the same leading button and shift as the other mouse events.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(9)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseMove(
						[global::System.Runtime.InteropServices.InAttribute()] short button, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift, 
						[global::System.Runtime.InteropServices.InAttribute()] double x, 
						[global::System.Runtime.InteropServices.InAttribute()] double y);
		
		/// <summary>
		/// Keeps the page-carrying layout of MouseDown2 and MouseUp2. Its id 13 completes the 11 to
		/// 13 run for down, up and move.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(13)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseMove2(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);
		
		/// <summary>
		/// The int-coordinate move form, at id 26, the last of the Win run.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(26)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseMoveWin(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);
		
		/// <summary>
		/// The only argument is a single int. No button, shift or position is passed with it.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(18)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MouseWheel([global::System.Runtime.InteropServices.InAttribute()] int distance);
		
		/// <summary>
		/// Four ints in the order status, winX, winY, distance. Distance comes last here, while in
		/// MouseWheel it is the only argument, so handlers for the two cannot share a parameter
		/// layout.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(27)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void touchZoom(
							[global::System.Runtime.InteropServices.InAttribute()] int status,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY,
							[global::System.Runtime.InteropServices.InAttribute()] int distance);
		
		/// <summary>
		/// UnmanagedType.BStr makes the marshaler read both strings as BSTRs and hand them to the
		/// call as managed strings. IDispatch::Invoke stores arguments in reverse, so rgvarg[0]
		/// holds page and rgvarg[2] holds linkType. The runtime restores the declared order before
		/// the member is reached.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(7)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void linkClick(
							[global::System.Runtime.InteropServices.InAttribute()]
							[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string linkType, 
							[global::System.Runtime.InteropServices.InAttribute()]
							[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string dest, 
							[global::System.Runtime.InteropServices.InAttribute()] int page);
		
		/// <summary>
		/// Takes no arguments, like pageChange, so the DispId 8 alone identifies it.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(8)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void selectDone();
		
		/// <summary>
		/// The region is passed only as an int. All three region events put that int first.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(16)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void regionSelected([global::System.Runtime.InteropServices.InAttribute()] int regionHandle);
		
		/// <summary>
		/// The region int comes first, then a short button, typed the same as the button of the
		/// mouse events.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(22)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void regionDoubleClick(
							[global::System.Runtime.InteropServices.InAttribute()] int regionHandle,
							[global::System.Runtime.InteropServices.InAttribute()] short button);
		
		/// <summary>
		/// Same single-int layout as regionSelected. DispIds 16 and 17 are the only thing
		/// separating the two.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(17)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void regionChanged([global::System.Runtime.InteropServices.InAttribute()] int regionHandle);
		
		/// <summary>
		/// Three ints and no others. A call carrying (3, 1, 5) binds nextPage 3, firstPage 1,
		/// lastPage 5. The names are the only guide to meaning, so the order must not change.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(10)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void printStatus(
							[global::System.Runtime.InteropServices.InAttribute()] int nextPage,
							[global::System.Runtime.InteropServices.InAttribute()] int firstPage,
							[global::System.Runtime.InteropServices.InAttribute()] int lastPage);
		
		/// <summary>
		/// Six ints. dc comes first, as in redraw, followed by pageNum, a width/height pair and a
		/// horizontal/vertical DPI pair. Transposing either pair would still coerce cleanly,
		/// because every argument here is an int.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(15)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void printGDIOverlay(
							[global::System.Runtime.InteropServices.InAttribute()] int dc,
							[global::System.Runtime.InteropServices.InAttribute()] int pageNum,
							[global::System.Runtime.InteropServices.InAttribute()] int pageWidth,
							[global::System.Runtime.InteropServices.InAttribute()] int pageHeight,
							[global::System.Runtime.InteropServices.InAttribute()] int hDPI,
							[global::System.Runtime.InteropServices.InAttribute()] int vDPI);
		
		/// <summary>
		/// The area is given as four edges, not as an origin plus a size. One running from (10, 20)
		/// to (110, 70) arrives as 10, 20, 110, 70, and its width is right minus left, 100.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(14)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void redraw(
							[global::System.Runtime.InteropServices.InAttribute()] int dc,
							[global::System.Runtime.InteropServices.InAttribute()] int left,
							[global::System.Runtime.InteropServices.InAttribute()] int top,
							[global::System.Runtime.InteropServices.InAttribute()] int right,
							[global::System.Runtime.InteropServices.InAttribute()] int bottom);
		
		/// <summary>
		/// The two ints come first and the BStr message last, the reverse of linkClick, where the
		/// strings lead. In rgvarg, msg is element 0 and category is element 2.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(21)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | 
			global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void errorMsg(
							[global::System.Runtime.InteropServices.InAttribute()] int category,
							[global::System.Runtime.InteropServices.InAttribute()] int pos,
							[global::System.Runtime.InteropServices.InAttribute()]
							[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string msg);
	}

	/// <summary>
	/// ComVisible(false) keeps each delegate below out of the assembly's COM view, so they exist
	/// for managed code only. They are listed in ordinal name order, with capitals before
	/// lowercase, rather than in the interface's order. For declarations here that order has no
	/// effect. This one mirrors KeyDown.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_KeyDownEventHandler(
						[global::System.Runtime.InteropServices.InAttribute()] short keycode, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift);

	/// <summary>
	/// Mirrors KeyPress and its single short.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_KeyPressEventHandler([global::System.Runtime.InteropServices.InAttribute()] short keyascii);

	/// <summary>
	/// Mirrors KeyUp. Its list is identical to the KeyDown delegate, but the two are separate
	/// types, so one cannot be assigned to the other without a conversion.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_KeyUpEventHandler(
						[global::System.Runtime.InteropServices.InAttribute()] short keycode, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift);

	/// <summary>
	/// Mirrors MouseDoubleClick2, with page in third place.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseDoubleClick2EventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);

	/// <summary>
	/// Mirrors MouseDoubleClickWin and its int winX and winY.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseDoubleClickWinEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);

	/// <summary>
	/// Mirrors MouseDown2. Ordinal sorting places it before the plain MouseDown delegate, because
	/// '2' sorts before 'E'.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseDown2EventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);

	/// <summary>
	/// Mirrors MouseDown, with double x and y.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseDownEventHandler(
						[global::System.Runtime.InteropServices.InAttribute()] short button, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift, 
						[global::System.Runtime.InteropServices.InAttribute()] double x, 
						[global::System.Runtime.InteropServices.InAttribute()] double y);

	/// <summary>
	/// Mirrors MouseDownWin.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseDownWinEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);

	/// <summary>
	/// Mirrors MouseMove2, with button, shift, page, x, y in that order.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseMove2EventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);

	/// <summary>
	/// Mirrors MouseMove.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseMoveEventHandler(
						[global::System.Runtime.InteropServices.InAttribute()] short button, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift, 
						[global::System.Runtime.InteropServices.InAttribute()] double x, 
						[global::System.Runtime.InteropServices.InAttribute()] double y);

	/// <summary>
	/// Mirrors MouseMoveWin.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseMoveWinEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);

	/// <summary>
	/// Mirrors MouseUp2.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseUp2EventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int page,
							[global::System.Runtime.InteropServices.InAttribute()] double x, 
							[global::System.Runtime.InteropServices.InAttribute()] double y);

	/// <summary>
	/// Mirrors MouseUp.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseUpEventHandler(
						[global::System.Runtime.InteropServices.InAttribute()] short button, 
						[global::System.Runtime.InteropServices.InAttribute()] short shift, 
						[global::System.Runtime.InteropServices.InAttribute()] double x, 
						[global::System.Runtime.InteropServices.InAttribute()] double y);

	/// <summary>
	/// Mirrors MouseUpWin.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseUpWinEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] short button, 
							[global::System.Runtime.InteropServices.InAttribute()] short shift,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY);

	/// <summary>
	/// Mirrors MouseWheel and its single int.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_MouseWheelEventHandler([global::System.Runtime.InteropServices.InAttribute()] int distance);

	/// <summary>
	/// Mirrors errorMsg. It repeats the BStr marking on msg, so the string parameter is declared
	/// the same way as on the interface member.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_errorMsgEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] int category,
							[global::System.Runtime.InteropServices.InAttribute()] int pos,
							[global::System.Runtime.InteropServices.InAttribute()]
							[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string msg);
		
	/// <summary>
	/// Mirrors linkClick, with two BStr strings followed by the int page.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_linkClickEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()]
							[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string linkType, 
							[global::System.Runtime.InteropServices.InAttribute()]
							[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string dest, 
							[global::System.Runtime.InteropServices.InAttribute()] int page);

	/// <summary>
	/// Mirrors midPageChange.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_midPageChangeEventHandler([global::System.Runtime.InteropServices.InAttribute()] int page);

	/// <summary>
	/// Mirrors pageChange. Having no parameters, any handler method with no arguments fits it.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_pageChangeEventHandler();

	/// <summary>
	/// Mirrors printGDIOverlay's six ints in the same order, starting with dc.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_printGDIOverlayEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] int dc,
							[global::System.Runtime.InteropServices.InAttribute()] int pageNum,
							[global::System.Runtime.InteropServices.InAttribute()] int pageWidth,
							[global::System.Runtime.InteropServices.InAttribute()] int pageHeight,
							[global::System.Runtime.InteropServices.InAttribute()] int hDPI,
							[global::System.Runtime.InteropServices.InAttribute()] int vDPI);
		
	/// <summary>
	/// Mirrors printStatus. Its order is nextPage, firstPage, lastPage, not first, last, next.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_printStatusEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] int nextPage,
							[global::System.Runtime.InteropServices.InAttribute()] int firstPage,
							[global::System.Runtime.InteropServices.InAttribute()] int lastPage);

	/// <summary>
	/// Mirrors redraw: dc, then the left, top, right and bottom edges.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_redrawEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] int dc,
							[global::System.Runtime.InteropServices.InAttribute()] int left,
							[global::System.Runtime.InteropServices.InAttribute()] int top,
							[global::System.Runtime.InteropServices.InAttribute()] int right,
							[global::System.Runtime.InteropServices.InAttribute()] int bottom);

	/// <summary>
	/// Mirrors regionChanged.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_regionChangedEventHandler([global::System.Runtime.InteropServices.InAttribute()] int regionHandle);

	/// <summary>
	/// Mirrors regionDoubleClick: an int region first, then a short button.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_regionDoubleClickEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] int regionHandle,
							[global::System.Runtime.InteropServices.InAttribute()] short button);

	/// <summary>
	/// Mirrors regionSelected.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_regionSelectedEventHandler([global::System.Runtime.InteropServices.InAttribute()] int regionHandle);

	/// <summary>
	/// Mirrors selectDone and, like the pageChange delegate, takes no arguments.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_selectDoneEventHandler();

	/// <summary>
	/// Mirrors touchZoom's four ints in the order status, winX, winY, distance. It is last in
	/// ordinal name order.
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IXpdfViewerEvents_touchZoomEventHandler(
							[global::System.Runtime.InteropServices.InAttribute()] int status,
							[global::System.Runtime.InteropServices.InAttribute()] int winX,
							[global::System.Runtime.InteropServices.InAttribute()] int winY,
							[global::System.Runtime.InteropServices.InAttribute()] int distance);
	
	
}
