/*
 * Wraps an ActiveX PDF viewing control in a Windows Forms AxHost so it can sit on a form and be
 * driven from managed code. Calls flow inward: every property and method first checks the ocx
 * field, which AttachInterfaces fills from GetOcx once AxHost has created the control, and then
 * forwards its arguments to the matching member of that interface. Events flow outward: CreateSink
 * connects an event multicaster to the control's connection point, the multicaster calls the
 * internal RaiseOn methods, and those invoke whatever handlers are subscribed, while DetachSink
 * breaks that connection again. Many read-only integer properties only hand back values the
 * control defines, such as display modes, find flags, colour modes and error codes, so callers can
 * pass or compare them without literal numbers. Because AttachInterfaces, CreateSink and
 * DetachSink swallow their exceptions, a failure there shows up later as
 * InvalidActiveXStateException on first use, or as events that never fire.
 */
using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.ComponentModel;

namespace AxXpdfViewer
{
  // AxHost subclass
  // - hosts the ActiveX control's GUI

  [
   ClsidAttribute("{4971a1e0-2254-11d7-bd2e-08004608c318}"),
   DefaultEvent("pageChange"),
   DesignTimeVisible(true)
  ]
  public class AxXpdfViewer : AxHost
  {
    /// <summary>
    /// Stays null until AttachInterfaces succeeds. Every property and method checks it first and
    /// throws InvalidActiveXStateException with its own name and invoke kind, so callers can tell
    /// which member was used before the control existed.
    /// </summary>
    private XpdfViewer.IXpdfViewer ocx;
    /// <summary>
    /// Receives the control's events through the connection point and forwards them to the RaiseOn
    /// methods below. It is created in CreateSink.
    /// </summary>
    private AxXpdfViewerEventMulticaster eventMulticaster;
    /// <summary>
    /// Set only when CreateSink succeeds. DetachSink relies on the catch when it is null.
    /// </summary>
    private AxHost.ConnectionPointCookie cookie;

    // Construct this ActiveX GUI host by specifying
    // the OCX's class ID
    //
    public AxXpdfViewer()
       : base("4971a1e0-2254-11d7-bd2e-08004608c318") { }

    // Property accessors

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(190)]
    public virtual string componentVersion
    {
      // componentVersion has no setter, so assigning it does not compile; each read is a fresh
      // call into the control, with nothing cached on this side.
      get
      {
        // This guard, repeated in every member, only proves that AttachInterfaces stored an
        // interface; it says nothing about whether a document has been loaded into the control.
        if (ocx == null)
        {
          // The name and invoke kind given here are what the exception reports, so they must be
          // renamed together with the property, or the message will point at a member that no
          // longer exists.
          throw new AxHost.InvalidActiveXStateException("componentVersion",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // A failure HRESULT from the control arrives here as a managed exception raised by
        // interop; none of the wrappers catch it, so it reaches the caller directly.
        return ocx.componentVersion;
      }
    }

    /// <summary>
    /// Hidden keeps the Forms designer from writing this value into generated initialization code,
    /// which matters because the getter throws whenever the control has not been attached yet.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(1)]
    public virtual bool enableHyperlinks
    {
      // Both accessors forward straight to the control and keep no local copy, so the control is
      // the only place this value lives.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableHyperlinks",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableHyperlinks;
      }
      // The setter reports PropertySet rather than PropertyGet, so an early write and an early
      // read of the same property produce distinguishable exceptions.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableHyperlinks",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableHyperlinks = value;
      }
    }

    /// <summary>
    /// DispId 219 sits far from enableHyperlinks at 1; the numbers mirror the control's interface
    /// and are not ordered here, so a new property takes whatever id the control declares.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(219)]
    public virtual bool enableExternalHyperlinks
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableExternalHyperlinks",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableExternalHyperlinks;
      }
      // As with the other setters, the new value is not compared with the old one; writing the
      // same value again still makes a call into the control.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableExternalHyperlinks",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableExternalHyperlinks = value;
      }
    }

    /// <summary>
    /// None of the selection methods further down, such as getSelectedText, copySelection or
    /// setBlockSelectMode, check this flag on this side before calling the control.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(2)]
    public virtual bool enableSelect
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableSelect",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableSelect;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableSelect",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableSelect = value;
      }
    }

    /// <summary>
    /// The touchZoom event declared below shares part of this name, but nothing in this wrapper
    /// links the setting to that event; any link lives inside the control.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(204)]
    public virtual bool enableTouchPan
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableTouchPan",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableTouchPan;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableTouchPan",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableTouchPan = value;
      }
    }

    /// <summary>
    /// Same pattern as enableTouchPan: a bool forwarded as is, with no state kept on this side.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(205)]
    public virtual bool enableTouchZoom
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableTouchZoom",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableTouchZoom;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableTouchZoom",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableTouchZoom = value;
      }
    }

    /// <summary>
    /// A plain pass-through flag; this host makes no sound of its own and only forwards the value.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(72)]
    public virtual bool enableBeeps
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableBeeps",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableBeeps;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableBeeps",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableBeeps = value;
      }
    }

    /// <summary>
    /// Only this flag is forwarded; which of KeyDownEvent, KeyUpEvent and KeyPressEvent the control
    /// then sends is decided inside the control, and RaiseOn forwards whatever arrives.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(55)]
    public virtual bool enableKeyEvents
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableKeyEvents",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableKeyEvents;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableKeyEvents",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableKeyEvents = value;
      }
    }

    /// <summary>
    /// This class has no key handling of its own that reads keyPassthrough; the value is stored
    /// only in the control.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(69)]
    public virtual bool keyPassthrough
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("keyPassthrough",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.keyPassthrough;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("keyPassthrough",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.keyPassthrough = value;
      }
    }

    /// <summary>
    /// Switching this only changes a setting in the control; the mouse events below are still
    /// raised through their RaiseOn methods whenever the control sends them.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(56)]
    public virtual bool enableMouseEvents
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseEvents",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableMouseEvents;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseEvents",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableMouseEvents = value;
      }
    }

    /// <summary>
    /// Typed short, unlike the neighbouring bool flags, so it can carry more than two values;
    /// values the control does not accept are not filtered here.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(109)]
    public virtual short enableMouseBtnEvents
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseBtnEvents",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableMouseBtnEvents;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseBtnEvents",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableMouseBtnEvents = value;
      }
    }

    /// <summary>
    /// A separate switch from enableMouseEvents; setting one does not touch the other on this side.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(110)]
    public virtual bool enableMouseMoveEvents
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseMoveEvents",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableMouseMoveEvents;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseMoveEvents",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableMouseMoveEvents = value;
      }
    }

    /// <summary>
    /// MouseWheelEvent below has the matching name, but the wrapper passes this flag and that event
    /// through independently of each other.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(143)]
    public virtual bool enableMouseWheelEvents
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseWheelEvents",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableMouseWheelEvents;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableMouseWheelEvents",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableMouseWheelEvents = value;
      }
    }

    /// <summary>
    /// Forwarded unchanged; this host does not recalculate its own size or layout when the value
    /// changes.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(62)]
    public virtual bool showScrollbars
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("showScrollbars",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.showScrollbars;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("showScrollbars",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.showScrollbars = value;
      }
    }

    /// <summary>
    /// Same shape as showScrollbars: one bool forwarded to the control, nothing kept here.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(93)]
    public virtual bool showBorder
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("showBorder",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.showBorder;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("showBorder",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.showBorder = value;
      }
    }

    /// <summary>
    /// Separate from the load…WithPassword methods, which pass a password string directly; those
    /// methods do not read this flag on this side.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(122)]
    public virtual bool showPasswordDialog
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("showPasswordDialog",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.showPasswordDialog;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("showPasswordDialog",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.showPasswordDialog = value;
      }
    }

    /// <summary>
    /// Forwarded as is; colour values passed elsewhere, such as the matte colour and region
    /// colours, are not adjusted by this wrapper when it changes.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(95)]
    public virtual bool reverseVideo
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("reverseVideo",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.reverseVideo;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("reverseVideo",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.reverseVideo = value;
      }
    }

    /// <summary>
    /// Browsable(false) keeps this write-only property out of the Properties window; ComAliasName
    /// records that the COM type behind the managed Image is stdole.IPicture.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(103)]
    [ComAliasName("stdole.IPicture")]
    [Browsable(false)]
    public virtual Image mouseCursor
    {
      // The null check comes before the conversion, so no picture is created at all when the
      // control is missing.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("mouseCursor",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        // The control takes an OLE picture, so the managed Image is converted with
        // GetIPictureFromPicture first. This property has no getter, so a cursor set here cannot
        // be read back.
        ocx.mouseCursor = (stdole.IPicture)AxHost.GetIPictureFromPicture(value);
      }
    }

    /// <summary>
    /// The untyped counterpart of mouseCursor; it carries no ComAliasName because the value is not
    /// converted on this side.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(216)]
    [Browsable(false)]
    public virtual object mouseCursor2
    {
      // Also hidden from the Properties window, which could not show a property that has no
      // getter.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("mouseCursor2",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        // Passed through as an untyped object with no conversion, unlike mouseCursor. Whatever the
        // caller supplies must already be a form the control accepts.
        ocx.mouseCursor2 = value;
      }
    }

    /// <summary>
    /// Same attributes as mouseCursor; the link cursor is a separate member, so setting one does
    /// not touch the other on this side.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(142)]
    [ComAliasName("stdole.IPicture")]
    [Browsable(false)]
    public virtual Image mouseLinkCursor
    {
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("mouseLinkCursor",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        // Same conversion as mouseCursor: the Image becomes an OLE picture before it is handed to
        // the control. This property is write-only.
        ocx.mouseLinkCursor = (stdole.IPicture)AxHost.GetIPictureFromPicture(value);
      }
    }

    /// <summary>
    /// Untyped like mouseCursor2 and likewise write-only.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(217)]
    [Browsable(false)]
    public virtual object mouseLinkCursor2
    {
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("mouseLinkCursor2",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        // Passed through untouched, like mouseCursor2. Only mouseLinkCursor converts from Image.
        ocx.mouseLinkCursor2 = value;
      }
    }

    /// <summary>
    /// A plain bool; loadURL and loadURLWithPassword do not read it on this side and pass their
    /// arguments straight through.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(104)]
    public virtual bool incrementalHTTP
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("incrementalHTTP",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.incrementalHTTP;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("incrementalHTTP",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.incrementalHTTP = value;
      }
    }

    /// <summary>
    /// The handle comes back as an int; code that needs an IntPtr for platform calls must convert
    /// it, for example with new IntPtr(windowHandle).
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(117)]
    public virtual int windowHandle
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("windowHandle",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.windowHandle;
      }
    }

    /// <summary>
    /// Read-only; the currentPage setter and every method that takes a page number accept values
    /// outside this count without complaint here, so compare against it first if that matters.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(6)]
    public virtual int numPages
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("numPages",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.numPages;
      }
    }

    /// <summary>
    /// Nothing on this side tracks the page, so after gotoNextPage, a link jump or an outline jump,
    /// read currentPage again instead of keeping a copy.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(7)]
    public virtual int currentPage
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("currentPage",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.currentPage;
      }
      // No range check: a page past numPages, zero or a negative number is forwarded unchanged,
      // and the control alone decides what happens.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("currentPage",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.currentPage = value;
      }
    }

    /// <summary>
    /// midPage has no setter; the event with the matching name, raised through
    /// RaiseOnmidPageChange, can be subscribed to instead of polling this value.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(223)]
    public virtual int midPage
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("midPage",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.midPage;
      }
    }

    /// <summary>
    /// scrollX and scrollY are read-only; moving the view goes through scrollTo or scrollBy, which
    /// take ints of the same type.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(79)]
    public virtual int scrollX
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("scrollX",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.scrollX;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(80)]
    public virtual int scrollY
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("scrollY",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.scrollY;
      }
    }

    /// <summary>
    /// zoom is the only zoom value here that can be set; zoomPercent, zoomPage, zoomWidth and
    /// zoomHeight below are read-only.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(14)]
    public virtual double zoom
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("zoom",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.zoom;
      }
      // No clamping: any double, including zero, a negative number or NaN, is forwarded to the
      // control unchanged.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("zoom",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.zoom = value;
      }
    }

    /// <summary>
    /// Read-only; no conversion happens here, so any relation it has to zoom is computed by the
    /// control, not by this wrapper.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(70)]
    public virtual double zoomPercent
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("zoomPercent",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.zoomPercent;
      }
    }

    /// <summary>
    /// A read-only double whose type matches the zoom setter, so a value read here can be assigned
    /// to zoom without a cast.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(17)]
    public virtual double zoomPage
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("zoomPage",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.zoomPage;
      }
    }

    /// <summary>
    /// Same as zoomPage: read-only and type-compatible with the zoom setter.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(18)]
    public virtual double zoomWidth
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("zoomWidth",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.zoomWidth;
      }
    }

    /// <summary>
    /// DispId 192 sits apart from zoomPage and zoomWidth at 17 and 18, following the control's
    /// numbering; it is read-only like them.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(192)]
    public virtual double zoomHeight
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("zoomHeight",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.zoomHeight;
      }
    }

    /// <summary>
    /// rotate takes any int; the wrapper does not restrict it to a set of angles or fold large
    /// values into a range.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(19)]
    public virtual int rotate
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("rotate",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.rotate;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("rotate",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        // Example: rotate = 450 reaches the control as 450; any folding into a smaller range would
        // have to happen there.
        ocx.rotate = value;
      }
    }

    /// <summary>
    /// continuousMode and displayMode are separate members and no cached copy of either exists
    /// here, so read both again after changing one of them.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(92)]
    public virtual bool continuousMode
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("continuousMode",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.continuousMode;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("continuousMode",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.continuousMode = value;
      }
    }

    /// <summary>
    /// Pairs with the read-only displaySingle, displayContinuous, displaySideBySideSingle,
    /// displaySideBySideContinuous and displayHorizontalContinuous properties, which supply the
    /// values to set here.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(193)]
    public virtual int displayMode
    {
      // Example: displayMode = displaySideBySideContinuous reads the mode value from the control
      // and writes it straight back, so the caller never stores a literal.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("displayMode",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.displayMode;
      }
      // Any int is forwarded; a number that matches none of the display… properties is not
      // rejected on this side.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("displayMode",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.displayMode = value;
      }
    }

    /// <summary>
    /// A value for displayMode, read from the control. Assign it to displayMode instead of using a
    /// literal.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(194)]
    public virtual int displaySingle
    {
      // Every display… property makes its own call to the control, so reading one inside a loop
      // repeats that call on every pass.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("displaySingle",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.displaySingle;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(195)]
    public virtual int displayContinuous
    {
      // Read-only value for the displayMode setter, fetched the same way as displaySingle.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("displayContinuous",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.displayContinuous;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(196)]
    public virtual int displaySideBySideSingle
    {
      // Another read-only displayMode value; nothing here checks that it differs from the others.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("displaySideBySideSingle",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.displaySideBySideSingle;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(197)]
    public virtual int displaySideBySideContinuous
    {
      // Read-only displayMode value, fetched from the control on each read.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("displaySideBySideContinuous",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.displaySideBySideContinuous;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(198)]
    public virtual int displayHorizontalContinuous
    {
      // The last of the display… values; like the rest it is read, never defined, here.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("displayHorizontalContinuous",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.displayHorizontalContinuous;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(106)]
    public virtual bool enableRedraw
    {
      // If code turns redraw off around a batch of changes, turning it back on is its own job; a
      // try/finally keeps an exception from leaving it off.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableRedraw",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.enableRedraw;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("enableRedraw",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.enableRedraw = value;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(191)]
    public virtual double pdfVersion
    {
      // A read-only double reported by the control; nothing here derives or caches it.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("pdfVersion",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.pdfVersion;
      }
    }

    /// <summary>
    /// Count to use with getRegion(idx); nothing on this side caches it, so read it again after
    /// adding or deleting regions.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(24)]
    public virtual int numRegions
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("numRegions",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.numRegions;
      }
    }

    /// <summary>
    /// printWithDialog, printSilently, print2, print3 and startPrintJob do not consult okToPrint on
    /// this side; a caller that wants to honour it must check it first.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(53)]
    public virtual bool okToPrint
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("okToPrint",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.okToPrint;
      }
    }

    /// <summary>
    /// None of the print method arguments carry this setting, so this property is the only route
    /// through the wrapper to it.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(57)]
    public virtual bool shrinkToPrintable
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("shrinkToPrintable",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.shrinkToPrintable;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("shrinkToPrintable",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.shrinkToPrintable = value;
      }
    }

    /// <summary>
    /// printForceGDI is an int while printForceImage and printForceMono are bools; the wrapper
    /// passes each type through as declared.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(121)]
    public virtual int printForceGDI
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printForceGDI",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printForceGDI;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printForceGDI",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printForceGDI = value;
      }
    }

    /// <summary>
    /// Bool pass-through; see printForceGDI for the differing type of its neighbour.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(178)]
    public virtual bool printForceImage
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printForceImage",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printForceImage;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printForceImage",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printForceImage = value;
      }
    }

    /// <summary>
    /// Forwarded unchanged on both read and write, with no state kept here.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(83)]
    public virtual bool printRawSpoolFile
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printRawSpoolFile",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printRawSpoolFile;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printRawSpoolFile",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printRawSpoolFile = value;
      }
    }

    /// <summary>
    /// A bool like printForceImage; the two are independent on this side, and setting one does not
    /// clear the other.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(119)]
    public virtual bool printForceMono
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printForceMono",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printForceMono;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printForceMono",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printForceMono = value;
      }
    }

    /// <summary>
    /// printHDPI and printVDPI are separate setters; nothing keeps them equal, so code that wants
    /// the same value on both axes must set both.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(161)]
    public virtual int printHDPI
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printHDPI",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printHDPI;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printHDPI",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printHDPI = value;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(162)]
    public virtual int printVDPI
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printVDPI",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printVDPI;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printVDPI",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printVDPI = value;
      }
    }

    /// <summary>
    /// getPrinterBinID returns an int of the same type, so a value read there can be stored here;
    /// nothing checks that it belongs to the printer being used.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(179)]
    public virtual int printBin
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printBin",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printBin;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printBin",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printBin = value;
      }
    }

    /// <summary>
    /// Likewise fed from getPrinterPaperID; the paper value is not matched against any printer on
    /// this side.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(180)]
    public virtual int printPaper
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printPaper",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printPaper;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printPaper",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printPaper = value;
      }
    }

    /// <summary>
    /// print3 and startPrintJob take nCopies separately, and nothing in this wrapper ties that
    /// count to this flag.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(200)]
    public virtual bool printEmulatedMultiCopy
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printEmulatedMultiCopy",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.printEmulatedMultiCopy;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printEmulatedMultiCopy",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.printEmulatedMultiCopy = value;
      }
    }

    /// <summary>
    /// A value read from the control, for the flags argument of addPrintOverlayText.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(71)]
    public virtual int printOverlayUnder
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("printOverlayUnder",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Example: passing printOverlayUnder as the last argument of addPrintOverlayText hands
        // over the control's own value, so no literal appears in the caller.
        return ocx.printOverlayUnder;
      }
    }

    /// <summary>
    /// A colour-mode value read from the control, for the color argument of the convert…2 methods.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(127)]
    public virtual int imageMono
    {
      // Each colour-mode value is a separate call; read the one needed just before the conversion
      // rather than at start-up if the control may not be attached yet.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("imageMono",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.imageMono;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(128)]
    public virtual int imageGray
    {
      // Example: convertPageToBMP2(page, 150, imageGray, fileName) takes the colour mode from the
      // control instead of a literal.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("imageGray",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.imageGray;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(129)]
    public virtual int imageRGB
    {
      // Like imageMono and imageGray, only the control knows this number; the wrapper never
      // hard-codes it.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("imageRGB",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.imageRGB;
      }
    }

    /// <summary>
    /// Like okToPrint, this is not checked by extractText, extractTextFromPage, getSelectedText or
    /// copySelection on this side.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(32)]
    public virtual bool okToExtractText
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("okToExtractText",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.okToExtractText;
      }
    }

    /// <summary>
    /// Any string is forwarded on set; which names are accepted, and what an unknown one does, is
    /// decided in the control.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(33)]
    public virtual string textEncoding
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("textEncoding",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.textEncoding;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("textEncoding",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.textEncoding = value;
      }
    }

    /// <summary>
    /// Forwarded as a bool; strings already returned by an earlier extractText call are not
    /// touched, since the wrapper keeps no text.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(199)]
    public virtual bool discardDiagonalText
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("discardDiagonalText",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.discardDiagonalText;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("discardDiagonalText",
              AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.discardDiagonalText = value;
      }
    }

    /// <summary>
    /// A value the control reports for use with find2. Read it at run time rather than hard-coding
    /// a number, so the flags stay in step with the control.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(100)]
    public virtual int find2Backward
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("find2Backward",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.find2Backward;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(101)]
    public virtual int find2CaseSensitive
    {
      // Each of these flag properties is a separate call into the control, so read them once per
      // search rather than inside a tight loop.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("find2CaseSensitive",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.find2CaseSensitive;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(102)]
    public virtual int find2Next
    {
      // Read-only flag value for find2; the wrapper stores none of them.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("find2Next",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.find2Next;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(105)]
    public virtual int find2OnePageOnly
    {
      // Another find2 flag value, fetched from the control on every read.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("find2OnePageOnly",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.find2OnePageOnly;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(164)]
    public virtual int find2WholeWord
    {
      // DispId 164 sits apart from the other find2 flags at 100 to 105, following the control's
      // numbering.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("find2WholeWord",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.find2WholeWord;
      }
    }

    /// <summary>
    /// Error codes are read from the control rather than kept as constants here. Compare error
    /// values against these properties, not against literal numbers.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(43)]
    public virtual int errOpenFile
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errOpenFile",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Nothing caches these codes; code that compares many errors should read the needed codes
        // once into locals.
        return ocx.errOpenFile;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(44)]
    public virtual int errBadCatalog
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errBadCatalog",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Read-only error code value, fetched the same way as errOpenFile.
        return ocx.errBadCatalog;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(45)]
    public virtual int errDamaged
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errDamaged",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Each err… property is read-only; none of them can be set from this side.
        return ocx.errDamaged;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(46)]
    public virtual int errEncrypted
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errEncrypted",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Read-only code; the load…WithPassword methods do not compare against it on this side.
        return ocx.errEncrypted;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(47)]
    public virtual int errHighlightFile
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errHighlightFile",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errHighlightFile;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(48)]
    public virtual int errBadPrinter
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errBadPrinter",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Read-only code; the print methods here throw only for a missing control and never
        // translate results into these codes.
        return ocx.errBadPrinter;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(49)]
    public virtual int errPrinting
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errPrinting",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errPrinting;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(50)]
    public virtual int errPermission
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errPermission",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errPermission;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(54)]
    public virtual int errBadPageNum
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errBadPageNum",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errBadPageNum;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(88)]
    public virtual int errFileIO
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errFileIO",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Read-only; compared with whatever error value the caller obtains, never computed here.
        return ocx.errFileIO;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(132)]
    public virtual int errBusy
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errBusy",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // Read-only code, fetched from the control on each read like the rest.
        return ocx.errBusy;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(165)]
    public virtual int errCatSyntaxWarning
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errCatSyntaxWarning",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // The errCat… values run from DispId 165 to 171 in the control's numbering; like the
        // others they are read, not defined, here.
        return ocx.errCatSyntaxWarning;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(166)]
    public virtual int errCatSyntaxError
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errCatSyntaxError",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errCatSyntaxError;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(167)]
    public virtual int errCatConfig
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errCatConfig",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errCatConfig;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(168)]
    public virtual int errCatIO
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errCatIO",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errCatIO;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(169)]
    public virtual int errCatNotAllowed
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errCatNotAllowed",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errCatNotAllowed;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(170)]
    public virtual int errCatUnimplemented
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errCatUnimplemented",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errCatUnimplemented;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(171)]
    public virtual int errCatInternal
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("errCatInternal",
             AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return ocx.errCatInternal;
      }
    }

    // Event source
    //
    public event System.EventHandler pageChange;
    /// <summary>
    /// The delegate and argument types of these events are declared elsewhere; this host raises
    /// each one only from its matching RaiseOn method.
    /// </summary>
    public event IXpdfViewerEvents_midPageChangeEventHandler midPageChange;
    /// <summary>
    /// KeyDownEvent carries the Event suffix because a member named KeyDown would hide
    /// Control.KeyDown inherited through AxHost; the same holds for the KeyUp, KeyPress, MouseDown,
    /// MouseUp, MouseMove and MouseWheel events below.
    /// </summary>
    public event IXpdfViewerEvents_KeyDownEventHandler KeyDownEvent;
    public event IXpdfViewerEvents_KeyUpEventHandler KeyUpEvent;
    public event IXpdfViewerEvents_KeyPressEventHandler KeyPressEvent;
    public event IXpdfViewerEvents_MouseDownEventHandler MouseDownEvent;
    /// <summary>
    /// MouseDown2 and MouseDownWin are separate events with their own argument types; the control
    /// decides which of them it sends for one click, and this host forwards each one it receives.
    /// </summary>
    public event IXpdfViewerEvents_MouseDown2EventHandler MouseDown2;
    public event IXpdfViewerEvents_MouseDownWinEventHandler MouseDownWin;
    public event IXpdfViewerEvents_MouseUpEventHandler MouseUpEvent;
    public event IXpdfViewerEvents_MouseUp2EventHandler MouseUp2;
    public event IXpdfViewerEvents_MouseUpWinEventHandler MouseUpWin;
    public event IXpdfViewerEvents_MouseDoubleClick2EventHandler MouseDoubleClick2;
    public event IXpdfViewerEvents_MouseDoubleClickWinEventHandler MouseDoubleClickWin;
    /// <summary>
    /// Move events can arrive often; each one runs every subscribed handler synchronously, so slow
    /// handlers delay the control's next callback.
    /// </summary>
    public event IXpdfViewerEvents_MouseMoveEventHandler MouseMoveEvent;
    public event IXpdfViewerEvents_MouseMove2EventHandler MouseMove2;
    public event IXpdfViewerEvents_MouseMoveWinEventHandler MouseMoveWin;
    public event IXpdfViewerEvents_MouseWheelEventHandler MouseWheelEvent;
    /// <summary>
    /// Raised only through RaiseOntouchZoom; enableTouchZoom is not checked before raising it on
    /// this side.
    /// </summary>
    public event IXpdfViewerEvents_touchZoomEventHandler touchZoom;
    /// <summary>
    /// enableHyperlinks and enableExternalHyperlinks are not checked before this event is raised
    /// here; any filtering happens in the control.
    /// </summary>
    public event IXpdfViewerEvents_linkClickEventHandler linkClick;
    /// <summary>
    /// Carries plain EventArgs, so handlers must query the selection through getCurrentSelection.
    /// </summary>
    public event System.EventHandler selectDone;
    /// <summary>
    /// Raised only through RaiseOnregionSelected; no region state is updated on this side when it
    /// fires.
    /// </summary>
    public event IXpdfViewerEvents_regionSelectedEventHandler regionSelected;
    public event IXpdfViewerEvents_regionDoubleClickEventHandler regionDoubleClick;
    public event IXpdfViewerEvents_regionChangedEventHandler regionChangedEvent;
    /// <summary>
    /// The print methods on this side neither wait for nor count these events; they return as soon
    /// as the control's call returns.
    /// </summary>
    public event IXpdfViewerEvents_printStatusEventHandler printStatus;
    public event IXpdfViewerEvents_printGDIOverlayEventHandler printGDIOverlay;
    public event IXpdfViewerEvents_redrawEventHandler redraw;
    /// <summary>
    /// This host does not log or translate anything passed with the event; with no subscriber it is
    /// dropped.
    /// </summary>
    public event IXpdfViewerEvents_errorMsgEventHandler errorMsg;


    // Wrapper methods

    public virtual int getLayer(int idx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayer",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The returned int is what getLayerName, getLayerVisibility and the other layer calls take
      // as a handle; idx is forwarded without a range check against getNumLayers.
      return ocx.getLayer(idx);
    }

    /// <summary>
    /// The layer name is returned as given by the control.
    /// </summary>
    public virtual string getLayerName(int layerHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // No trimming or null-to-empty conversion happens on this side.
      return ocx.getLayerName(layerHandle);
    }

    public virtual bool getLayerVisibility(int layerHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerVisibility",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getLayerVisibility(layerHandle);
    }

    public virtual void setLayerVisibility(int layerHandle, bool visibility)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setLayerVisibility",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The change is made in the control at once; no local list of layers records it, so
      // getLayerVisibility is the way to read it back.
      ocx.setLayerVisibility(layerHandle, visibility);
    }

    public virtual int getLayerViewState(int layerHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerViewState",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // View and print states are separate ints from the control; the wrapper does not interpret
      // either of them.
      return ocx.getLayerViewState(layerHandle);
    }

    public virtual int getLayerPrintState(int layerHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerPrintState",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getLayerPrintState(layerHandle);
    }

    /// <summary>
    /// The root of the layer order tree. Walk it with getLayerOrderNumChildren and
    /// getLayerOrderChild. Each node is either a name or a layer, as reported by
    /// getLayerOrderIsName.
    /// </summary>
    public virtual int getLayerOrderRoot()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerOrderRoot",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getLayerOrderRoot();
    }

    public virtual bool getLayerOrderIsName(int orderHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerOrderIsName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Decides whether getLayerOrderName or getLayerOrderLayer applies to a node; neither of
      // those checks the node's kind on this side.
      return ocx.getLayerOrderIsName(orderHandle);
    }

    public virtual string getLayerOrderName(int orderHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerOrderName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getLayerOrderName(orderHandle);
    }

    public virtual int getLayerOrderLayer(int orderHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerOrderLayer",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getLayerOrderLayer(orderHandle);
    }

    public virtual int getLayerOrderNumChildren(int orderHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerOrderNumChildren",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The index passed to getLayerOrderChild is not checked against this count here, so a walk
      // must stay below it itself.
      return ocx.getLayerOrderNumChildren(orderHandle);
    }

    public virtual int getLayerOrderChild(int orderHandle, int idx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getLayerOrderChild",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // A recursive walk starts at getLayerOrderRoot and calls this for each index below
      // getLayerOrderNumChildren of the current node.
      return ocx.getLayerOrderChild(orderHandle, idx);
    }

    public virtual int getNumEmbeddedFiles()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getNumEmbeddedFiles",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The count that bounds idx for getEmbeddedFileName and saveEmbeddedFile, neither of which
      // checks idx here.
      return ocx.getNumEmbeddedFiles();
    }

    public virtual string getEmbeddedFileName(int idx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getEmbeddedFileName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getEmbeddedFileName(idx);
    }

    public virtual void saveEmbeddedFile(int idx, string fileName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("saveEmbeddedFile",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The control writes the file; whether an existing file at fileName is replaced is decided
      // there.
      ocx.saveEmbeddedFile(idx, fileName);
    }

    public virtual void setPhysicalLayoutTextMode()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setPhysicalLayoutTextMode",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The text mode switches take no argument and return nothing, and the current mode cannot be
      // read through this wrapper, so set the wanted one before extracting.
      ocx.setPhysicalLayoutTextMode();
    }

    public virtual void setTableLayoutTextMode()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setTableLayoutTextMode",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.setTableLayoutTextMode();
    }

    public virtual string extractText(double x0, double y0, double x1, double y1)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("extractText",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The four coordinates go through in the order given; if x0 is greater than x1 they are not
      // swapped here.
      return ocx.extractText(x0, y0, x1, y1);
    }

    /// <summary>
    /// Like extractText, but names the page explicitly instead of relying on the control's choice
    /// of page.
    /// </summary>
    public virtual string extractTextFromPage(int page, double x0, double y0, double x1, double y1)
    {
      // page is forwarded without a check against numPages.
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("extractTextFromPage",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.extractTextFromPage(page, x0, y0, x1, y1);
    }

    public virtual string getSelectedText()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getSelectedText",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // No copy of the text is kept here, so call again after selectDone fires to see the new
      // selection.
      return ocx.getSelectedText();
    }

    public virtual void copySelection()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("copySelection",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Copying goes through the control; this host never calls the Windows Forms Clipboard class
      // itself.
      ocx.copySelection();
    }

    public virtual void find(string text)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("find",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // find and findNext return nothing, so unlike find2 there is no result to tell whether the
      // text was found.
      ocx.find(text);
    }

    public virtual void findNext(string text)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("findNext",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The text is passed on every call; nothing on this side remembers the previous search
      // string.
      ocx.findNext(text);
    }

    /// <summary>
    /// Takes flags built from the find2Backward, find2CaseSensitive, find2Next, find2OnePageOnly
    /// and find2WholeWord properties. The bool comes straight from the control.
    /// </summary>
    public virtual bool find2(string text, int flags)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("find2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // find2 is the only search method here that reports a result to the caller.
      return ocx.find2(text, flags);
    }

    public virtual bool hasPageLabels()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("hasPageLabels",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The label conversion methods below are still callable when this returns false; what they
      // return then is up to the control.
      return ocx.hasPageLabels();
    }

    public virtual string getPageLabelFromPageNum(int pageNum)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageLabelFromPageNum",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // pageNum is forwarded unchecked; an out-of-range number is handled, if at all, by the
      // control.
      return ocx.getPageLabelFromPageNum(pageNum);
    }

    public virtual int getPageNumFromPageLabel(string pageLabel)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageNumFromPageLabel",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The label string is forwarded as is, with no case folding or trimming here.
      return ocx.getPageNumFromPageLabel(pageLabel);
    }

    /// <summary>
    /// Outline nodes are also handles. Children are enumerated by an index below
    /// getOutlineNumChildren.
    /// </summary>
    public virtual int getOutlineNumChildren(int outlineHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getOutlineNumChildren",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getOutlineNumChildren(outlineHandle);
    }

    public virtual int getOutlineChild(int outlineHandle, int idx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getOutlineChild",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // idx is not checked against getOutlineNumChildren on this side.
      return ocx.getOutlineChild(outlineHandle, idx);
    }

    public virtual string getOutlineTitle(int outlineHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getOutlineTitle",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getOutlineTitle(outlineHandle);
    }

    public virtual bool getOutlineStartsOpen(int outlineHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getOutlineStartsOpen",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded per handle; nothing here caches the open state of outline nodes.
      return ocx.getOutlineStartsOpen(outlineHandle);
    }

    public virtual int getOutlineTargetPage(int outlineHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getOutlineTargetPage",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // getOutlineTargetPage only reports the page, while gotoOutlineTarget moves the view; they
      // are separate calls.
      return ocx.getOutlineTargetPage(outlineHandle);
    }

    public virtual void gotoOutlineTarget(int outlineHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("gotoOutlineTarget",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.gotoOutlineTarget(outlineHandle);
    }

    public virtual int getNumLayers()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getNumLayers",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Count for the idx argument of getLayer; it is not cached here.
      return ocx.getNumLayers();
    }

    /// <summary>
    /// Adds text that is drawn onto printed pages. It accumulates until clearPrintOverlayText is
    /// called. Separate GDI and PostScript font names are passed because both print paths may be
    /// used.
    /// </summary>
    public virtual void addPrintOverlayText(string text, string gdiFontName, bool gdiBold, bool gdiItalic, string psFontName, uint color, int size, double x, double y, int angle, int flags)
    {
      // Eleven arguments go through positionally; several strings and bools sit next to each
      // other, so swapping gdiFontName and psFontName, or gdiBold and gdiItalic, still compiles.
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("addPrintOverlayText",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.addPrintOverlayText(text, gdiFontName, gdiBold, gdiItalic, psFontName, color, size, x, y, angle, flags);
    }

    public virtual void clearPrintOverlayText()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("clearPrintOverlayText",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Removes what addPrintOverlayText accumulated; no local list exists here to clear as well.
      ocx.clearPrintOverlayText();
    }

    public virtual bool printWithDialog()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("printWithDialog",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The bool result comes straight from the control; this host adds no retry or dialog
      // handling.
      return ocx.printWithDialog();
    }

    public virtual bool printSilently()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("printSilently",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Same result handling as printWithDialog, with no dialog shown by this host.
      return ocx.printSilently();
    }

    public virtual bool print2(bool showDialog, int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("print2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Eight doubles follow one another, so swapping llx and lly, or xScale and yScale, compiles
      // without complaint and only shows in the printed output.
      return ocx.print2(showDialog, firstPage, lastPage, llx, lly, urx, ury, xScale, yScale, xOffset, yOffset, rotate);
    }

    /// <summary>
    /// Same as print2, plus a copy count and a printer name.
    /// </summary>
    public virtual bool print3(bool showDialog, int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate, int nCopies, string printer)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("print3",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // printer is passed by name as a string; getPrinterName supplies names the control reports.
      return ocx.print3(showDialog, firstPage, lastPage, llx, lly, urx, ury, xScale, yScale, xOffset, yOffset, rotate, nCopies, printer);
    }

    /// <summary>
    /// Opens a multi-part print job. Call printToJob once or more, then finishPrintJob. This host
    /// does not enforce that order; the control receives the calls exactly as made.
    /// </summary>
    public virtual void startPrintJob(bool showDialog, int nCopies, string printer)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("startPrintJob",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // No job state is kept here, so a second startPrintJob before finishPrintJob reaches the
      // control unchanged.
      ocx.startPrintJob(showDialog, nCopies, printer);
    }

    /// <summary>
    /// Only meaningful between startPrintJob and finishPrintJob.
    /// </summary>
    public virtual void printToJob(int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("printToJob",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // If a printToJob call throws, finishPrintJob is not called for the caller; a try/finally
      // around the sequence keeps the job from being left open.
      ocx.printToJob(firstPage, lastPage, llx, lly, urx, ury, xScale, yScale, xOffset, yOffset, rotate);
    }

    /// <summary>
    /// Closes the job opened by startPrintJob.
    /// </summary>
    public virtual void finishPrintJob()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("finishPrintJob",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded unchanged; this host does not track whether a job is open.
      ocx.finishPrintJob();
    }

    public virtual int getNumPrinters()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getNumPrinters",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Count for the printerIdx argument of getPrinterName, which does not check it here.
      return ocx.getNumPrinters();
    }

    public virtual string getPrinterName(int printerIdx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPrinterName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The returned name is what the bin and paper methods below take as printerName.
      return ocx.getPrinterName(printerIdx);
    }

    public virtual int getNumPrinterBins(string printerName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getNumPrinterBins",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Count bounding binIdx for getPrinterBinID and getPrinterBinName; not checked on this side.
      return ocx.getNumPrinterBins(printerName);
    }

    public virtual int getPrinterBinID(string printerName, int binIdx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPrinterBinID",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The ID returned here is an int suitable for the printBin property.
      return ocx.getPrinterBinID(printerName, binIdx);
    }

    public virtual string getPrinterBinName(string printerName, int binIdx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPrinterBinName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Name and ID are separate calls with the same printer and index, so a bin list needs two
      // calls per entry.
      return ocx.getPrinterBinName(printerName, binIdx);
    }

    public virtual int getNumPrinterPapers(string printerName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getNumPrinterPapers",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Count bounding paperIdx for the two paper methods below.
      return ocx.getNumPrinterPapers(printerName);
    }

    public virtual int getPrinterPaperID(string printerName, int paperIdx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPrinterPaperID",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The ID returned here is an int suitable for the printPaper property.
      return ocx.getPrinterPaperID(printerName, paperIdx);
    }

    public virtual string getPrinterPaperName(string printerName, int paperIdx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPrinterPaperName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Paired with getPrinterPaperID by the same printer name and index.
      return ocx.getPrinterPaperName(printerName, paperIdx);
    }

    /// <summary>
    /// The result is returned as a plain object, so callers must cast it to whatever picture type
    /// they expect.
    /// </summary>
    public virtual object convertPageToPicture(int page, double dpi)
    {
      // dpi is forwarded unchanged; no lower or upper bound is applied here.
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertPageToPicture",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.convertPageToPicture(page, dpi);
    }

    /// <summary>
    /// The color argument takes a value read from imageMono, imageGray or imageRGB. The plain
    /// convertPageToPicture takes no colour argument.
    /// </summary>
    public virtual object convertPageToPicture2(int page, double dpi, int color)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertPageToPicture2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.convertPageToPicture2(page, dpi, color);
    }

    public virtual object convertRegionToPicture(int page, double x0, double y0, double x1, double y1, double dpi)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertRegionToPicture",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Corners use the same x0, y0, x1, y1 order as extractTextFromPage, and the page is named
      // explicitly.
      return ocx.convertRegionToPicture(page, x0, y0, x1, y1, dpi);
    }

    public virtual object convertRegionToPicture2(int page, double x0, double y0, double x1, double y1, double dpi, int color)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertRegionToPicture2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Adds a color argument taken from imageMono, imageGray or imageRGB, placed after dpi.
      return ocx.convertRegionToPicture2(page, x0, y0, x1, y1, dpi, color);
    }

    public virtual void convertPageToBMP(int page, double dpi, string fileName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertPageToBMP",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Writes to fileName through the control; no picture object comes back to the caller.
      ocx.convertPageToBMP(page, dpi, fileName);
    }

    public virtual void convertPageToBMP2(int page, double dpi, int color, string fileName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertPageToBMP2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // color comes before fileName here, so a BMP2 call is not a drop-in change from
      // convertPageToBMP.
      ocx.convertPageToBMP2(page, dpi, color, fileName);
    }

    public virtual void convertRegionToBMP(int page, double x0, double y0, double x1, double y1, double dpi, string fileName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertRegionToBMP",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Region corners come before dpi, in the same order as convertRegionToPicture.
      ocx.convertRegionToBMP(page, x0, y0, x1, y1, dpi, fileName);
    }

    public virtual void convertRegionToBMP2(int page, double x0, double y0, double x1, double y1, double dpi, int color, string fileName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertRegionToBMP2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // color sits between dpi and fileName, as in convertPageToBMP2.
      ocx.convertRegionToBMP2(page, x0, y0, x1, y1, dpi, color, fileName);
    }

    /// <summary>
    /// Returns a handle to use with the other region methods. numRegions and getRegion(idx)
    /// enumerate the regions that exist.
    /// </summary>
    public virtual int addRegion(int pageNum, double x0, double y0, double x1, double y1, uint color, uint selectColor, bool selectable, string label)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("addRegion",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The handle is the caller's reference to the region; getRegion(idx) and getSelectedRegion
      // are the other ways back to it.
      return ocx.addRegion(pageNum, x0, y0, x1, y1, color, selectColor, selectable, label);
    }

    public virtual void setRegionLabel(int regionHandle, string label)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setRegionLabel",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The label can change after addRegion; nothing on this side records the old one.
      ocx.setRegionLabel(regionHandle, label);
    }

    public virtual void setRegionResizable(int regionHandle, bool resizable)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setRegionResizable",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded per region handle; no check that the handle is still valid happens here.
      ocx.setRegionResizable(regionHandle, resizable);
    }

    public virtual void deleteRegion(int regionHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("deleteRegion",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The wrapper keeps no list of handles, so copies held by callers are not cleared when a
      // region is deleted.
      ocx.deleteRegion(regionHandle);
    }

    public virtual void deleteAllRegions()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("deleteAllRegions",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Removes every region in the control; numRegions should be read again afterwards.
      ocx.deleteAllRegions();
    }

    public virtual int getRegion(int idx)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getRegion",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // idx is forwarded without a check against numRegions.
      return ocx.getRegion(idx);
    }

    /// <summary>
    /// The bool result tells whether a region is selected. Check it before using regionHandle.
    /// </summary>
    public virtual bool getSelectedRegion(out int regionHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getSelectedRegion",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getSelectedRegion(out regionHandle);
    }

    public virtual void setSelectedRegion(int regionHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setSelectedRegion",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded per handle; the regionSelected event may follow, depending on the control.
      ocx.setSelectedRegion(regionHandle);
    }

    public virtual void makeRegionVisible(int regionHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("makeRegionVisible",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Scrolls through the control; scrollX and scrollY reflect the result only when read again.
      ocx.makeRegionVisible(regionHandle);
    }

    /// <summary>
    /// Unlike addRegion, which takes uint colours, this reports the colours as int.
    /// </summary>
    public virtual void getRegionInfo(int regionHandle, out int pageNum, out double x0, out double y0, out double x1, out double y1, out int color, out int selectColor, out string label)
    {
      // Example: a colour given to addRegion as 0x80000000 is 2147483648 as uint but -2147483648
      // when the same 32 bits are read as int, so compare with unchecked((uint)color).
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getRegionInfo",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.getRegionInfo(regionHandle, out pageNum, out x0, out y0, out x1, out y1, out color, out selectColor, out label);
    }

    public virtual void loadHighlightFile(string fileName, uint color)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadHighlightFile",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Without selectColor and selectable; the 2 variant of each highlight loader adds those two
      // arguments.
      ocx.loadHighlightFile(fileName, color);
    }

    public virtual void loadHighlightFile2(string fileName, uint color, uint selectColor, bool selectable)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadHighlightFile2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Same as loadHighlightFile plus selectColor and selectable.
      ocx.loadHighlightFile2(fileName, color, selectColor, selectable);
    }

    public virtual void loadHighlightStream(object streamObj, uint color)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadHighlightStream",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // streamObj is untyped, so the caller must pass something the control can read from.
      ocx.loadHighlightStream(streamObj, color);
    }

    public virtual void loadHighlightStream2(object streamObj, uint color, uint selectColor, bool selectable)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadHighlightStream2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The stream variant with selectColor and selectable added.
      ocx.loadHighlightStream2(streamObj, color, selectColor, selectable);
    }

    public virtual void loadHighlightURL(string url, uint color)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadHighlightURL",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The URL is forwarded as a string; fetching it is left to the control.
      ocx.loadHighlightURL(url, color);
    }

    public virtual void loadHighlightURL2(string url, uint color, uint selectColor, bool selectable)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadHighlightURL2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // URL variant with selectColor and selectable added.
      ocx.loadHighlightURL2(url, color, selectColor, selectable);
    }

    /// <summary>
    /// The page number is reported alongside the PDF coordinates. The older
    /// convertWindowToPDFCoords does not report a page.
    /// </summary>
    public virtual void convertWindowToPDFCoords2(int winX, int winY, out int page, out double pdfX, out double pdfY)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertWindowToPDFCoords2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.convertWindowToPDFCoords2(winX, winY, out page, out pdfX, out pdfY);
    }

    /// <summary>
    /// Takes no page argument. convertPDFToWindowCoords2 names the page explicitly.
    /// </summary>
    public virtual void convertPDFToWindowCoords(double pdfX, double pdfY, out int winX, out int winY)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertPDFToWindowCoords",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.convertPDFToWindowCoords(pdfX, pdfY, out winX, out winY);
    }

    public virtual void convertPDFToWindowCoords2(int page, double pdfX, double pdfY, out int winX, out int winY)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertPDFToWindowCoords2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Differs from convertPDFToWindowCoords only by the leading page argument.
      ocx.convertPDFToWindowCoords2(page, pdfX, pdfY, out winX, out winY);
    }

    public virtual void getWindowPageRange(int left, int top, int right, int bottom, out int firstPage, out int lastPage)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getWindowPageRange",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The rectangle is given as left, top, right, bottom ints in window terms, unlike the x0,
      // y0, x1, y1 doubles used for page regions.
      ocx.getWindowPageRange(left, top, right, bottom, out firstPage, out lastPage);
    }

    public virtual string getInfoString(string field)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getInfoString",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // field is forwarded as is; which names the control knows is decided there.
      return ocx.getInfoString(field);
    }

    public virtual double getPageBoxXMin(int page, string box)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageBoxXMin",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // box names a page box as the control understands it; the string is forwarded and not
      // validated here.
      return ocx.getPageBoxXMin(page, box);
    }

    public virtual double getPageBoxYMin(int page, string box)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageBoxYMin",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Each of the four box edges is a separate call, so one box costs four calls.
      return ocx.getPageBoxYMin(page, box);
    }

    public virtual double getPageBoxXMax(int page, string box)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageBoxXMax",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Same box string and page as the other edge methods; pass the same values to get a
      // consistent box.
      return ocx.getPageBoxXMax(page, box);
    }

    public virtual double getPageBoxYMax(int page, string box)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageBoxYMax",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Last of the four edge calls; getPageBounds returns four edges at once but takes no box
      // argument.
      return ocx.getPageBoxYMax(page, box);
    }

    public virtual double getPageWidth(int page)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageWidth",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // page is forwarded unchecked, like every page argument here.
      return ocx.getPageWidth(page);
    }

    public virtual double getPageHeight(int page)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageHeight",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Height is a separate call from width; nothing pairs them here.
      return ocx.getPageHeight(page);
    }

    public virtual void getPageBounds(int page, out double xMin, out double yMin, out double xMax, out double yMax)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageBounds",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // All four bounds come back in one call through out parameters.
      ocx.getPageBounds(page, out xMin, out yMin, out xMax, out yMax);
    }

    public virtual int getPageRotation(int page)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageRotation",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // A per-page value, separate from the rotate property of the view.
      return ocx.getPageRotation(page);
    }

    public virtual double getPageUserUnit(int page)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getPageUserUnit",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Read per page; no scaling is applied on this side.
      return ocx.getPageUserUnit(page);
    }

    public virtual string getFormType2()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getFormType2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Returns the control's string unchanged.
      return ocx.getFormType2();
    }

    /// <summary>
    /// The bool result tells whether a selection exists. Check it before using the coordinates.
    /// </summary>
    public virtual bool getCurrentSelection(out double x0, out double y0, out double x1, out double y1)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getCurrentSelection",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getCurrentSelection(out x0, out y0, out x1, out y1);
    }

    /// <summary>
    /// Like getCurrentSelection, but also reports the page the selection is on.
    /// </summary>
    public virtual bool getCurrentSelection2(out int page, out double x0, out double y0, out double x1, out double y1)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getCurrentSelection2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getCurrentSelection2(out page, out x0, out y0, out x1, out y1);
    }

    public virtual bool isCurrentSelection()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("isCurrentSelection",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // A bool-only query, while getCurrentSelection returns a bool plus the corners.
      return ocx.isCurrentSelection();
    }

    public virtual int getCurrentSelectionPage()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getCurrentSelectionPage",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Each of these selection getters is a separate call, so the selection could change between
      // them; getCurrentSelection2 reports page and corners together.
      return ocx.getCurrentSelectionPage();
    }

    public virtual double getCurrentSelectionX0()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getCurrentSelectionX0",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // One coordinate per call; see getCurrentSelectionPage for why reading them together is
      // preferable.
      return ocx.getCurrentSelectionX0();
    }

    public virtual double getCurrentSelectionY0()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getCurrentSelectionY0",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Single-coordinate getter, fetched fresh from the control each time.
      return ocx.getCurrentSelectionY0();
    }

    public virtual double getCurrentSelectionX1()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getCurrentSelectionX1",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Single-coordinate getter; nothing is cached on this side.
      return ocx.getCurrentSelectionX1();
    }

    public virtual double getCurrentSelectionY1()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getCurrentSelectionY1",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Last of the four single-coordinate getters.
      return ocx.getCurrentSelectionY1();
    }

    public virtual void setCurrentSelection(double x0, double y0, double x1, double y1)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setCurrentSelection",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // No page argument; setCurrentSelection2 names the page explicitly.
      ocx.setCurrentSelection(x0, y0, x1, y1);
    }

    public virtual void setCurrentSelection2(int page, double x0, double y0, double x1, double y1)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setCurrentSelection2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Corners are forwarded in the order given and not normalised here.
      ocx.setCurrentSelection2(page, x0, y0, x1, y1);
    }

    public virtual void clearSelection()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("clearSelection",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded unchanged; isCurrentSelection shows the result when read again.
      ocx.clearSelection();
    }

    public virtual void setBlockSelectMode()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setBlockSelectMode",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The selection mode is not readable through this wrapper, so set it explicitly before it
      // matters.
      ocx.setBlockSelectMode();
    }

    public virtual void setLinearSelectMode()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setLinearSelectMode",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The other selection mode switch; the two are separate calls with no shared state here.
      ocx.setLinearSelectMode();
    }

    public virtual void setSelectionColor(uint color)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setSelectionColor",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The colour is a uint, like the region colours given to addRegion.
      ocx.setSelectionColor(color);
    }

    public virtual void scrollPageDown()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("scrollPageDown",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded with no argument; scrollY shows the new position only when read again.
      ocx.scrollPageDown();
    }

    public virtual void scrollTo(int x, int y)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("scrollTo",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Both scroll methods take ints; scrollX and scrollY read the position back after either
      // call.
      ocx.scrollTo(x, y);
    }

    public virtual void scrollBy(int dx, int dy)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("scrollBy",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded unchanged; no clamping of dx or dy happens here.
      ocx.scrollBy(dx, dy);
    }

    public virtual void zoomToRect(double xMin, double yMin, double xMax, double yMax)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("zoomToRect",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // No page argument; zoomToRect2 names the page explicitly.
      ocx.zoomToRect(xMin, yMin, xMax, yMax);
    }

    public virtual void zoomToRect2(int page, double xMin, double yMin, double xMax, double yMax)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("zoomToRect2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The page comes first, then the same four bounds as zoomToRect.
      ocx.zoomToRect2(page, xMin, yMin, xMax, yMax);
    }

    /// <summary>
    /// Inside this method the parameter named zoom hides the zoom property, so reaching the
    /// property here would need this.zoom.
    /// </summary>
    public virtual void zoomCentered(double zoom)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("zoomCentered",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.zoomCentered(zoom);
    }

    public virtual void zoomToCurrentWidth()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("zoomToCurrentWidth",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded with no argument; read zoom afterwards to see the value chosen.
      ocx.zoomToCurrentWidth();
    }

    public virtual bool onLink2(int page, double x, double y)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("onLink2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Reports whether a link lies at that point; gotoLinkAt2 with the same arguments follows it.
      return ocx.onLink2(page, x, y);
    }

    public virtual void gotoLinkAt2(int page, double x, double y)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("gotoLinkAt2",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Same page and point arguments as onLink2; nothing here checks that a link exists first.
      ocx.gotoLinkAt2(page, x, y);
    }

    public virtual int onAnnot(int page, double x, double y)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("onAnnot",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The int is a handle for getAnnotType and getAnnotContent.
      return ocx.onAnnot(page, x, y);
    }

    public virtual string getAnnotType(int annotHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getAnnotType",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // annotHandle is forwarded without a check on this side.
      return ocx.getAnnotType(annotHandle);
    }

    public virtual string getAnnotContent(int annotHandle)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getAnnotContent",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return ocx.getAnnotContent(annotHandle);
    }

    public virtual void convertWindowToPDFCoords(int winX, int winY, out double pdfX, out double pdfY)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("convertWindowToPDFCoords",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // No page is reported; convertWindowToPDFCoords2 adds one.
      ocx.convertWindowToPDFCoords(winX, winY, out pdfX, out pdfY);
    }

    public virtual void set_matteColor(uint color)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("set_matteColor",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The matte colour is exposed as a pair of methods rather than a property. This setter takes
      // a uint, while get_matteColor returns an int.
      ocx.matteColor = color;
    }

    public virtual void setConfig(string command)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("setConfig",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The command string is forwarded without any parsing on this side.
      ocx.setConfig(command);
    }

    public virtual void loadFile(string pdfFileName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadFile",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Nothing here resets regions, selection or print overlay text before loading; whatever the
      // control keeps across loads is up to it.
      ocx.loadFile(pdfFileName);
    }

    /// <summary>
    /// The password is handed to the control as a plain string. Nothing in this class clears or
    /// keeps it.
    /// </summary>
    public virtual void loadFileWithPassword(string pdfFileName, string password)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadFileWithPassword",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.loadFileWithPassword(pdfFileName, password);
    }

    /// <summary>
    /// The stream is passed as an untyped object, so the caller must supply an object the control
    /// can read from.
    /// </summary>
    public virtual void loadStream(object streamObj)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadStream",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.loadStream(streamObj);
    }

    public virtual void loadStreamWithPassword(object streamObj, string password)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadStreamWithPassword",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Stream variant of loadFileWithPassword; the password is handled the same way.
      ocx.loadStreamWithPassword(streamObj, password);
    }

    public virtual void loadURL(string url)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadURL",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The URL is forwarded as a string; incrementalHTTP is not read on this side.
      ocx.loadURL(url);
    }

    public virtual void loadURLWithPassword(string url, string password)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("loadURLWithPassword",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // URL variant with a password, passed to the control as is.
      ocx.loadURLWithPassword(url, password);
    }

    public virtual void closeFile()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("closeFile",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // numPages, currentPage and the other document values are not reset here, since none are
      // cached.
      ocx.closeFile();
    }

    public virtual void saveAs(string fileName)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("saveAs",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Writes to fileName through the control; no check of the path happens here.
      ocx.saveAs(fileName);
    }

    public virtual string getFileName()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("getFileName",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Returns the name the control reports, not one stored by this host.
      return ocx.getFileName();
    }

    public virtual void gotoFirstPage()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("gotoFirstPage",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Forwarded with no argument; read currentPage afterwards to see the result.
      ocx.gotoFirstPage();
    }

    public virtual void gotoLastPage()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("gotoLastPage",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.gotoLastPage();
    }

    public virtual void gotoNextPage()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("gotoNextPage",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // No bound check on this side; at the last page the control decides what happens.
      ocx.gotoNextPage();
    }

    public virtual void gotoPreviousPage()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("gotoPreviousPage",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Same as gotoNextPage in the other direction.
      ocx.gotoPreviousPage();
    }

    public virtual void gotoNamedDestination(string dest)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("gotoNamedDestination",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // dest is forwarded as a string, with no lookup on this side.
      ocx.gotoNamedDestination(dest);
    }

    public virtual void goForward()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("goForward",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Navigation history lives in the control; this host keeps none.
      ocx.goForward();
    }

    public virtual void goBackward()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("goBackward",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Counterpart of goForward, equally stateless here.
      ocx.goBackward();
    }

    public virtual void scrollPageUp()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("scrollPageUp",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Counterpart of scrollPageDown, with no argument.
      ocx.scrollPageUp();
    }

    /// <summary>
    /// Example, in the default unchecked context: a colour stored through set_matteColor as
    /// 0x80000000, which is 2147483648, comes back from this cast as -2147483648, with the same 32
    /// bits.
    /// </summary>
    public virtual int get_matteColor()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("get_matteColor",
           AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The getter returns an int, while set_matteColor takes a uint. Keep that in mind when
      // comparing a stored colour with the value read back here.
      return (int)ocx.matteColor;
    }


    // Handle sink events and pass on to the control.

    protected override void CreateSink()
    {
      // Create an instance of the sink object that implements
      // all the event interfaces.
      try
      {
        // Exceptions here are swallowed. If the multicaster or the connection point cannot be
        // created, the control still works but none of the events declared above will ever be
        // raised.
        eventMulticaster = new AxXpdfViewerEventMulticaster(this);

        // Create a connection point.
        cookie = new AxHost.ConnectionPointCookie(
          ocx, eventMulticaster,
          typeof(XpdfViewer.IXpdfViewerEvents));
      }
      catch (System.Exception)
      {
      }
    } // CreateSink

    /// <summary>
    /// If CreateSink failed, cookie is still null and Disconnect throws a NullReferenceException.
    /// The empty catch absorbs it, so detaching never throws out of this method.
    /// </summary>
    protected override void DetachSink()
    {
      // Disconnect the connection point.
      try
      {
        // The connection point holds the multicaster as the control's event sink. Disconnecting it
        // stops the control from calling back into this host once the sink is detached.
        cookie.Disconnect();
      }
      catch (System.Exception)
      {
      }
    } // DetachSink

    // Attach interfaces at run time.
    protected override void AttachInterfaces()
    {
      // Get an instance of the Ocx.

      try
      {
        // Runs when the control's interfaces become available. If the cast or GetOcx throws, the
        // exception is swallowed and ocx stays null, so every wrapper below then throws
        // InvalidActiveXStateException instead of reaching the control.
        ocx = (XpdfViewer.IXpdfViewer)this.GetOcx();
      }
      catch (System.Exception)
      {
      }
    }


    // Sink helper calls back into the AxHost.
    // Each of these methods raises an event, if the event has been hooked up.

    internal void RaiseOnpageChange(object sender, System.EventArgs e)
    {
      // With no subscribers the event is dropped and nothing is queued for later.
      if (pageChange != null)
        pageChange(sender, e);
    }

    /// <summary>
    /// Like every RaiseOn method, this runs the handlers synchronously in subscription order; if
    /// one throws, the rest do not run and the exception leaves this method.
    /// </summary>
    internal void RaiseOnmidPageChange(object sender, IXpdfViewerEvents_midPageChangeEvent e)
    {
      if (midPageChange != null)
        midPageChange(sender, e);
    }

    /// <summary>
    /// With no subscriber the key event is dropped; this host has no default key handling behind
    /// it.
    /// </summary>
    internal void RaiseOnKeyDownEvent(object sender, IXpdfViewerEvents_KeyDownEvent e)
    {
      if (KeyDownEvent != null)
        KeyDownEvent(sender, e);
    }

    internal void RaiseOnKeyUpEvent(object sender, IXpdfViewerEvents_KeyUpEvent e)
    {
      if (KeyUpEvent != null)
        KeyUpEvent(sender, e);
    }

    /// <summary>
    /// Forwarded unchanged; the argument object is handed to every handler.
    /// </summary>
    internal void RaiseOnKeyPressEvent(object sender, IXpdfViewerEvents_KeyPressEvent e)
    {
      if (KeyPressEvent != null)
        KeyPressEvent(sender, e);
    }

    /// <summary>
    /// Raised independently of the inherited Control.MouseDown event, which this method does not
    /// touch.
    /// </summary>
    internal void RaiseOnMouseDownEvent(object sender, IXpdfViewerEvents_MouseDownEvent e)
    {
      if (MouseDownEvent != null)
        MouseDownEvent(sender, e);
    }

    /// <summary>
    /// Separate from MouseDownEvent and MouseDownWin; each has its own RaiseOn method and argument
    /// type.
    /// </summary>
    internal void RaiseOnMouseDown2(object sender, IXpdfViewerEvents_MouseDown2Event e)
    {
      if (MouseDown2 != null)
        MouseDown2(sender, e);
    }

    /// <summary>
    /// Forwarded as is; no coordinate conversion happens on this side.
    /// </summary>
    internal void RaiseOnMouseDownWin(object sender, IXpdfViewerEvents_MouseDownWinEvent e)
    {
      if (MouseDownWin != null)
        MouseDownWin(sender, e);
    }

    internal void RaiseOnMouseUpEvent(object sender, IXpdfViewerEvents_MouseUpEvent e)
    {
      if (MouseUpEvent != null)
        MouseUpEvent(sender, e);
    }

    /// <summary>
    /// Same forwarding pattern as RaiseOnMouseUpEvent, for the second mouse-up variant.
    /// </summary>
    internal void RaiseOnMouseUp2(object sender, IXpdfViewerEvents_MouseUp2Event e)
    {
      if (MouseUp2 != null)
        MouseUp2(sender, e);
    }

    internal void RaiseOnMouseUpWin(object sender, IXpdfViewerEvents_MouseUpWinEvent e)
    {
      if (MouseUpWin != null)
        MouseUpWin(sender, e);
    }

    /// <summary>
    /// No single-click event is raised here as part of a double click; only this event fires.
    /// </summary>
    internal void RaiseOnMouseDoubleClick2(object sender, IXpdfViewerEvents_MouseDoubleClick2Event e)
    {
      if (MouseDoubleClick2 != null)
        MouseDoubleClick2(sender, e);
    }

    internal void RaiseOnMouseDoubleClickWin(object sender, IXpdfViewerEvents_MouseDoubleClickWinEvent e)
    {
      if (MouseDoubleClickWin != null)
        MouseDoubleClickWin(sender, e);
    }

    /// <summary>
    /// Called for each move the control reports, so handlers should return quickly.
    /// </summary>
    internal void RaiseOnMouseMoveEvent(object sender, IXpdfViewerEvents_MouseMoveEvent e)
    {
      if (MouseMoveEvent != null)
        MouseMoveEvent(sender, e);
    }

    internal void RaiseOnMouseMove2(object sender, IXpdfViewerEvents_MouseMove2Event e)
    {
      if (MouseMove2 != null)
        MouseMove2(sender, e);
    }

    internal void RaiseOnMouseMoveWin(object sender, IXpdfViewerEvents_MouseMoveWinEvent e)
    {
      if (MouseMoveWin != null)
        MouseMoveWin(sender, e);
    }

    /// <summary>
    /// Raised separately from the inherited Control.MouseWheel event.
    /// </summary>
    internal void RaiseOnMouseWheelEvent(object sender, IXpdfViewerEvents_MouseWheelEvent e)
    {
      if (MouseWheelEvent != null)
        MouseWheelEvent(sender, e);
    }

    /// <summary>
    /// The zoom property is not read or updated here when this fires.
    /// </summary>
    internal void RaiseOntouchZoom(object sender, IXpdfViewerEvents_touchZoomEvent e)
    {
      if (touchZoom != null)
        touchZoom(sender, e);
    }

    /// <summary>
    /// Handlers receive the control's argument object; this host does not follow the link itself.
    /// </summary>
    internal void RaiseOnlinkClick(object sender, IXpdfViewerEvents_linkClickEvent e)
    {
      if (linkClick != null)
        linkClick(sender, e);
    }

    /// <summary>
    /// Handlers get plain EventArgs, passed through exactly as received.
    /// </summary>
    internal void RaiseOnselectDone(object sender, System.EventArgs e)
    {
      if (selectDone != null)
        selectDone(sender, e);
    }

    internal void RaiseOnregionSelected(object sender, IXpdfViewerEvents_regionSelectedEvent e)
    {
      if (regionSelected != null)
        regionSelected(sender, e);
    }

    /// <summary>
    /// Forwarded to handlers with no region lookup on this side.
    /// </summary>
    internal void RaiseOnregionDoubleClick(object sender, IXpdfViewerEvents_regionDoubleClickEvent e)
    {
      if (regionDoubleClick != null)
        regionDoubleClick(sender, e);
    }

    /// <summary>
    /// No cached region data exists here to refresh when a region changes.
    /// </summary>
    internal void RaiseOnregionChangedEvent(object sender, IXpdfViewerEvents_regionChangedEvent e)
    {
      if (regionChangedEvent != null)
        regionChangedEvent(sender, e);
    }

    /// <summary>
    /// Called while printing only when the control sends it; nothing here counts pages.
    /// </summary>
    internal void RaiseOnprintStatus(object sender, IXpdfViewerEvents_printStatusEvent e)
    {
      if (printStatus != null)
        printStatus(sender, e);
    }

    /// <summary>
    /// Handlers run during printing; an exception in one leaves this method and reaches the caller
    /// of RaiseOnprintGDIOverlay.
    /// </summary>
    internal void RaiseOnprintGDIOverlay(object sender, IXpdfViewerEvents_printGDIOverlayEvent e)
    {
      if (printGDIOverlay != null)
        printGDIOverlay(sender, e);
    }

    /// <summary>
    /// Forwarded unchanged; enableRedraw is not checked first.
    /// </summary>
    internal void RaiseOnredraw(object sender, IXpdfViewerEvents_redrawEvent e)
    {
      if (redraw != null)
        redraw(sender, e);
    }

    internal void RaiseOnerrorMsg(object sender, IXpdfViewerEvents_errorMsgEvent e)
    {
      // The last of the RaiseOn methods; an unsubscribed error event is simply lost.
      if (errorMsg != null)
        errorMsg(sender, e);
    }
  }
}
