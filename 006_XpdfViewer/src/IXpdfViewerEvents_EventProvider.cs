/*
 * Connects .NET handlers to the events a COM object raises through its IXpdfViewerEvents outgoing
 * interface, using the COM connection-point protocol. The constructor only stores the container.
 * The first handler added for any event calls Init, which looks up the connection point and
 * creates the shared helper list. Each add call advises one new sink helper that holds the handler
 * and keeps the cookie the connection point returns. Each remove call takes out the first helper
 * holding an equal handler and unadvises its cookie. Once the last helper of any kind is gone, the
 * connection point is released and both fields are nulled, so a later add starts again from Init.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security;

namespace XpdfViewer {
  /// <summary>
  /// Provides the capability to consume events without the need to provide a sink
  /// ComType, interface, or CoClass definition.
  /// 
  /// To consume events: 
  /// 
  /// 	IXpdfViewerEvents_EventProvider aIXpdfViewerEvents_EventProvider = new IXpdfViewerEvents_EventProvider(ComObject);
  /// 	
  /// 	aIXpdfViewerEvents_EventProvider.OnEvent += new IXpdfViewerEvents_OnEventEventHandler( MyOnEventEventHandlerMethodName );
  /// 
  /// To detach from events:
  /// 	
  /// 	aIXpdfViewerEvents_EventProvider.OnEvent -= new IXpdfViewerEvents_OnEventEventHandler( MyOnEventEventHandlerMethodName );
  ///  
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  internal sealed partial class IXpdfViewerEvents_EventProvider : IXpdfViewerEvents_Event, IDisposable {
    /// <summary>
    /// Set once by the constructor and never replaced. It is the object asked for a connection
    /// point, each time Init runs.
    /// </summary>
    private IConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Holds every sink helper still advised, for all event kinds together, in the order they were
    /// added. It is null before the first add and again after the last removal. Its count decides
    /// when the connection point is released.
    /// </summary>
    private System.Collections.ArrayList m_aEventSinkHelpers;
    /// <summary>
    /// Holds the connection point for IXpdfViewerEvents while at least one helper is advised, and
    /// null otherwise. Add methods use it as the sign that Init has run.
    /// </summary>
    private IConnectionPoint m_ConnectionPoint;

    //
    //constructor...
    //
    public IXpdfViewerEvents_EventProvider(Object ConnectionPointContainer) {
      // The cast throws InvalidCastException at construction if the object does not implement
      // IConnectionPointContainer. A null argument passes the cast, and the failure then surfaces
      // at the first add, inside Init.
      m_ConnectionPointContainer = (IConnectionPointContainer) ConnectionPointContainer;
    }

    //
    //public routines available to user...
    //
    private void Init() {
      IConnectionPoint pCP;
      // The IID of IXpdfViewerEvents selects the outgoing interface whose connection point is
      // requested. Any other value makes FindConnectionPoint throw, and then no handler can attach.
      Guid g = typeof(IXpdfViewerEvents).GUID;
      // The connection point comes back through the out parameter and is stored only after the
      // call returns. If FindConnectionPoint throws, m_ConnectionPoint stays null, so the next add
      // call runs Init again.
      m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
      m_ConnectionPoint = pCP;
      // A fresh empty list is created on every Init. This matches the remove methods, which null
      // the list whenever they null the connection point.
      m_aEventSinkHelpers = new System.Collections.ArrayList();
    }

    /// <summary>
    /// Attaches a pageChange handler by giving it its own sink helper and its own COM connection.
    /// Adding the same handler twice makes two helpers and two connections, and each one needs its
    /// own remove call.
    /// </summary>
    public void add_pageChange(IXpdfViewerEvents_pageChangeEventHandler Delegate) {
      // Locking on the instance serializes every add and remove, so Init runs once per cycle and
      // the list never changes under a running search. Outside code that locks the provider object
      // also waits on these calls.
      lock (this) {
        // The field is null before the first add and after the last removal, and the list is null
        // at those times too. Init has to run before the Advise and Add below, or both would throw
        // NullReferenceException.
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        // Advise registers the helper as a sink with the COM object and returns a cookie for this
        // connection. If it throws, the helper is never stored, but a connection point that Init
        // just fetched stays held.
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        // The cookie is kept on the helper because Unadvise needs exactly this value to end this
        // one connection when the handler is removed.
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        aIXpdfViewerEvents_SinkHelper.m_pageChangeDelegate = Delegate;
        // The remove methods search this list from index 0. The release test counts all entries
        // regardless of which event each helper serves.
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Detaches one pageChange handler by searching linearly for the first helper whose pageChange
    /// delegate equals the argument. Delegate equality compares target and method, so a new
    /// delegate built from the same method, as in the usage notes, still matches. Removing a
    /// handler that was never added, or removing while nothing is attached, changes nothing.
    /// </summary>
    public void remove_pageChange(IXpdfViewerEvents_pageChangeEventHandler Delegate) {
      lock (this) {
        // The list is null while no handler of any kind is attached. In that state a remove call
        // returns at once, without touching the null connection point.
        if (m_aEventSinkHelpers != null) {
          // The count is read once, before the loop. This is safe because the loop leaves by break
          // right after RemoveAt, so the shrunken list is never indexed past its end. For example,
          // with three helpers the loop stops at the first match, whatever its index.
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            // The null test skips helpers whose pageChange field is empty before calling Equals on
            // it. Equals against a null argument is false, so passing null never removes anything.
            if (aIXpdfViewerEvents_SinkHelper.m_pageChangeDelegate != null && aIXpdfViewerEvents_SinkHelper.m_pageChangeDelegate.Equals(Delegate)) {
              // The helper leaves the list before Unadvise is called, so it is gone from the list
              // even if Unadvise throws.
              m_aEventSinkHelpers.RemoveAt(i);
              // Unadvise ends the COM connection for this helper's cookie only. Helpers of other
              // handlers keep their own connections.
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // aCnt is the count before removal, so 1 means the list is now empty. With one
              // KeyDown and one MouseMove helper attached, removing either one sees aCnt 2 and
              // keeps the connection point for the other.
              if (aCnt == 1) {
                // ReleaseComObject drops the runtime callable wrapper's reference to the
                // connection point, which Init obtained.
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                // Nulling both fields returns the provider to its state after construction, so the
                // next add of any event calls Init again.
                m_aEventSinkHelpers = null;
              }
              // Stops after the first match, so duplicates of the same handler stay attached, one
              // per added copy.
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a midPageChange handler through a new helper with its own connection and cookie, in
    /// the same way as add_pageChange. The only difference is that the handler is stored in the
    /// helper's midPageChange field.
    /// </summary>
    public void add_midPageChange(IXpdfViewerEvents_midPageChangeEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        // Advise runs only after the lazy Init above, so it always works on a connection point
        // fetched by this provider.
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        aIXpdfViewerEvents_SinkHelper.m_midPageChangeDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper whose midPageChange delegate equals the argument and unadvises its
    /// cookie. When that helper was the only one left, the connection point is also released.
    /// </summary>
    public void remove_midPageChange(IXpdfViewerEvents_midPageChangeEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_midPageChangeDelegate != null && aIXpdfViewerEvents_SinkHelper.m_midPageChangeDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Counts helpers of every event, so the connection point survives here whenever
              // handlers of other events are still attached.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a KeyDown handler. A fresh helper is advised, and its cookie and the handler are
    /// stored on it before it joins the shared list.
    /// </summary>
    public void add_KeyDown(IXpdfViewerEvents_KeyDownEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Only the KeyDown field is assigned here, which is the field remove_KeyDown compares
        // against.
        aIXpdfViewerEvents_SinkHelper.m_KeyDownDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest-added helper holding an equal KeyDown delegate. For example, with
    /// helpers [A KeyDown, B MouseMove, C KeyDown], where A and C hold the same handler, one call
    /// removes A and leaves B and C.
    /// </summary>
    public void remove_KeyDown(IXpdfViewerEvents_KeyDownEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_KeyDownDelegate != null && aIXpdfViewerEvents_SinkHelper.m_KeyDownDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // If the KeyDown helper was the sole entry, the connection point is released and
              // both fields are cleared.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a KeyUp handler through its own helper and COM connection. Init runs first if no
    /// handler of any kind is currently attached.
    /// </summary>
    public void add_KeyUp(IXpdfViewerEvents_KeyUpEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        // Each call gets its own cookie from Advise, so two KeyUp handlers are two separate
        // connections.
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        aIXpdfViewerEvents_SinkHelper.m_KeyUpDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one KeyUp handler by equality. Only the first matching helper is unadvised, and the
    /// search ends there.
    /// </summary>
    public void remove_KeyUp(IXpdfViewerEvents_KeyUpEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            // Helpers created by other add methods have no KeyUp delegate stored, so the null
            // check passes over them.
            if (aIXpdfViewerEvents_SinkHelper.m_KeyUpDelegate != null && aIXpdfViewerEvents_SinkHelper.m_KeyUpDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a KeyPress handler. The new helper is advised first, then given its cookie and
    /// handler, then kept in the list.
    /// </summary>
    public void add_KeyPress(IXpdfViewerEvents_KeyPressEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        // Fails with an exception if the COM object refuses the sink, in which case no entry is
        // added to the list.
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        aIXpdfViewerEvents_SinkHelper.m_KeyPressDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper holding an equal KeyPress delegate and ends its connection with the
    /// stored cookie.
    /// </summary>
    public void remove_KeyPress(IXpdfViewerEvents_KeyPressEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_KeyPressDelegate != null && aIXpdfViewerEvents_SinkHelper.m_KeyPressDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Releases the connection point only when this removal empties the list.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseDown handler through a new helper with its own cookie, following the same
    /// steps as every other add method.
    /// </summary>
    public void add_MouseDown(IXpdfViewerEvents_MouseDownEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // The handler goes into the MouseDown field, the one remove_MouseDown searches.
        aIXpdfViewerEvents_SinkHelper.m_MouseDownDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest MouseDown helper whose delegate equals the argument. When the list is
    /// null, the call does nothing.
    /// </summary>
    public void remove_MouseDown(IXpdfViewerEvents_MouseDownEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseDownDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseDownDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // With one helper before removal, the list is now empty, so the provider drops its
              // connection point.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseDown2 handler. This event keeps separate helpers from MouseDown and
    /// MouseDownWin, each with its own connection.
    /// </summary>
    public void add_MouseDown2(IXpdfViewerEvents_MouseDown2EventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Stored in the MouseDown2 field, so only remove_MouseDown2 can detach this helper.
        aIXpdfViewerEvents_SinkHelper.m_MouseDown2Delegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper whose MouseDown2 delegate equals the argument, then unadvises its
    /// cookie.
    /// </summary>
    public void remove_MouseDown2(IXpdfViewerEvents_MouseDown2EventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseDown2Delegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseDown2Delegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Release happens only once the last helper of any event is gone.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseDownWin handler with a helper and connection of its own, after the lazy Init
    /// if one is needed.
    /// </summary>
    public void add_MouseDownWin(IXpdfViewerEvents_MouseDownWinEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Only the MouseDownWin field is assigned on this helper.
        aIXpdfViewerEvents_SinkHelper.m_MouseDownWinDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one MouseDownWin handler, matched by delegate equality, and stops at the first
    /// match.
    /// </summary>
    public void remove_MouseDownWin(IXpdfViewerEvents_MouseDownWinEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseDownWinDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseDownWinDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Releases the connection point and clears the list when this was the final helper.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseUp handler by advising a fresh helper and adding it to the shared list.
    /// </summary>
    public void add_MouseUp(IXpdfViewerEvents_MouseUpEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_MouseUp compares against this field.
        aIXpdfViewerEvents_SinkHelper.m_MouseUpDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper holding an equal MouseUp delegate. A second copy of the same
    /// handler needs another call.
    /// </summary>
    public void remove_MouseUp(IXpdfViewerEvents_MouseUpEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseUpDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseUpDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Keeps the connection point while other helpers remain, and releases it otherwise.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseUp2 handler through its own helper, cookie and connection.
    /// </summary>
    public void add_MouseUp2(IXpdfViewerEvents_MouseUp2EventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // The handler is kept in the MouseUp2 field of the new helper.
        aIXpdfViewerEvents_SinkHelper.m_MouseUp2Delegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest helper whose MouseUp2 delegate equals the argument and unadvises it.
    /// </summary>
    public void remove_MouseUp2(IXpdfViewerEvents_MouseUp2EventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseUp2Delegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseUp2Delegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // A count of one before removal means the list is now empty, which triggers the
              // release.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseUpWin handler. A new helper is advised and stored, and Init runs first if
    /// needed.
    /// </summary>
    public void add_MouseUpWin(IXpdfViewerEvents_MouseUpWinEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Only the MouseUpWin field is set here.
        aIXpdfViewerEvents_SinkHelper.m_MouseUpWinDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one MouseUpWin handler, found by delegate equality, and ends that helper's COM
    /// connection.
    /// </summary>
    public void remove_MouseUpWin(IXpdfViewerEvents_MouseUpWinEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseUpWinDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseUpWinDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Releases the connection point only if no helper of any event remains.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseDoubleClick2 handler with its own helper and cookie.
    /// </summary>
    public void add_MouseDoubleClick2(IXpdfViewerEvents_MouseDoubleClick2EventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_MouseDoubleClick2 searches this field.
        aIXpdfViewerEvents_SinkHelper.m_MouseDoubleClick2Delegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper whose MouseDoubleClick2 delegate equals the argument. Later
    /// duplicates stay attached.
    /// </summary>
    public void remove_MouseDoubleClick2(IXpdfViewerEvents_MouseDoubleClick2EventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseDoubleClick2Delegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseDoubleClick2Delegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // When this was the last helper, the connection point is released and the provider
              // is reset.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseDoubleClickWin handler through a fresh helper and a separate connection.
    /// </summary>
    public void add_MouseDoubleClickWin(IXpdfViewerEvents_MouseDoubleClickWinEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Stored only in the MouseDoubleClickWin field.
        aIXpdfViewerEvents_SinkHelper.m_MouseDoubleClickWinDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one MouseDoubleClickWin handler by equality and unadvises its cookie.
    /// </summary>
    public void remove_MouseDoubleClickWin(IXpdfViewerEvents_MouseDoubleClickWinEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseDoubleClickWinDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseDoubleClickWinDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Release and reset happen only when the list held just this helper.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseMove handler. Each add gets its own helper and connection, even when the
    /// same handler is added again.
    /// </summary>
    public void add_MouseMove(IXpdfViewerEvents_MouseMoveEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_MouseMove matches against this field.
        aIXpdfViewerEvents_SinkHelper.m_MouseMoveDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper holding an equal MouseMove delegate and ends its connection.
    /// </summary>
    public void remove_MouseMove(IXpdfViewerEvents_MouseMoveEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseMoveDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseMoveDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Keeps the connection point while any other helper is still attached.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseMove2 handler by advising a new helper and keeping it in the list.
    /// </summary>
    public void add_MouseMove2(IXpdfViewerEvents_MouseMove2EventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // The handler is put into the MouseMove2 field of the helper.
        aIXpdfViewerEvents_SinkHelper.m_MouseMove2Delegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest helper whose MouseMove2 delegate equals the argument.
    /// </summary>
    public void remove_MouseMove2(IXpdfViewerEvents_MouseMove2EventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseMove2Delegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseMove2Delegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Only the removal of the last remaining helper releases the connection point.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseMoveWin handler with its own helper and cookie, after Init if needed.
    /// </summary>
    public void add_MouseMoveWin(IXpdfViewerEvents_MouseMoveWinEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Only the MouseMoveWin field is assigned here.
        aIXpdfViewerEvents_SinkHelper.m_MouseMoveWinDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one MouseMoveWin handler, matched by delegate equality, and unadvises it.
    /// </summary>
    public void remove_MouseMoveWin(IXpdfViewerEvents_MouseMoveWinEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseMoveWinDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseMoveWinDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // When the list held only this helper, the connection point is released and both
              // fields are cleared.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a MouseWheel handler through a new helper and COM connection.
    /// </summary>
    public void add_MouseWheel(IXpdfViewerEvents_MouseWheelEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_MouseWheel compares against this field.
        aIXpdfViewerEvents_SinkHelper.m_MouseWheelDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper holding an equal MouseWheel delegate and ends its connection with
    /// the stored cookie.
    /// </summary>
    public void remove_MouseWheel(IXpdfViewerEvents_MouseWheelEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_MouseWheelDelegate != null && aIXpdfViewerEvents_SinkHelper.m_MouseWheelDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Releases the connection point only when no helpers are left.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a touchZoom handler. The new helper is advised, then given its cookie and handler,
    /// then listed.
    /// </summary>
    public void add_touchZoom(IXpdfViewerEvents_touchZoomEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Stored in the touchZoom field of this helper.
        aIXpdfViewerEvents_SinkHelper.m_touchZoomDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest helper whose touchZoom delegate equals the argument.
    /// </summary>
    public void remove_touchZoom(IXpdfViewerEvents_touchZoomEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_touchZoomDelegate != null && aIXpdfViewerEvents_SinkHelper.m_touchZoomDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Release and reset follow only when this was the sole helper.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a linkClick handler with its own helper and connection.
    /// </summary>
    public void add_linkClick(IXpdfViewerEvents_linkClickEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_linkClick matches against this field.
        aIXpdfViewerEvents_SinkHelper.m_linkClickDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one linkClick handler by delegate equality and unadvises that helper's cookie.
    /// </summary>
    public void remove_linkClick(IXpdfViewerEvents_linkClickEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_linkClickDelegate != null && aIXpdfViewerEvents_SinkHelper.m_linkClickDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Keeps the connection point while helpers of other events remain.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a selectDone handler through a fresh helper, after running Init if nothing is
    /// attached yet.
    /// </summary>
    public void add_selectDone(IXpdfViewerEvents_selectDoneEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Only the selectDone field is set on this helper.
        aIXpdfViewerEvents_SinkHelper.m_selectDoneDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper holding an equal selectDone delegate and ends its connection.
    /// </summary>
    public void remove_selectDone(IXpdfViewerEvents_selectDoneEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_selectDoneDelegate != null && aIXpdfViewerEvents_SinkHelper.m_selectDoneDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // The connection point is released only when the list is now empty.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a regionSelected handler with its own helper, cookie and connection.
    /// </summary>
    public void add_regionSelected(IXpdfViewerEvents_regionSelectedEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_regionSelected searches this field.
        aIXpdfViewerEvents_SinkHelper.m_regionSelectedDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest helper whose regionSelected delegate equals the argument.
    /// </summary>
    public void remove_regionSelected(IXpdfViewerEvents_regionSelectedEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_regionSelectedDelegate != null && aIXpdfViewerEvents_SinkHelper.m_regionSelectedDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Releases and resets the provider when this removal empties the list.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a regionDoubleClick handler by advising a new helper and adding it to the list.
    /// </summary>
    public void add_regionDoubleClick(IXpdfViewerEvents_regionDoubleClickEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // The handler is kept in the regionDoubleClick field.
        aIXpdfViewerEvents_SinkHelper.m_regionDoubleClickDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one regionDoubleClick handler by equality and unadvises its cookie.
    /// </summary>
    public void remove_regionDoubleClick(IXpdfViewerEvents_regionDoubleClickEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_regionDoubleClickDelegate != null && aIXpdfViewerEvents_SinkHelper.m_regionDoubleClickDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Release happens only when no other helper remains.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a regionChanged handler through its own helper and connection.
    /// </summary>
    public void add_regionChanged(IXpdfViewerEvents_regionChangedEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Only the regionChanged field is assigned here.
        aIXpdfViewerEvents_SinkHelper.m_regionChangedDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper holding an equal regionChanged delegate. Duplicates need one call
    /// each.
    /// </summary>
    public void remove_regionChanged(IXpdfViewerEvents_regionChangedEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_regionChangedDelegate != null && aIXpdfViewerEvents_SinkHelper.m_regionChangedDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // When this was the last helper, the connection point is released and both fields
              // are nulled.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a printStatus handler, with Init run first if needed, through a newly advised
    /// helper.
    /// </summary>
    public void add_printStatus(IXpdfViewerEvents_printStatusEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_printStatus compares against this field.
        aIXpdfViewerEvents_SinkHelper.m_printStatusDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest helper whose printStatus delegate equals the argument and ends its
    /// connection.
    /// </summary>
    public void remove_printStatus(IXpdfViewerEvents_printStatusEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_printStatusDelegate != null && aIXpdfViewerEvents_SinkHelper.m_printStatusDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Releases the connection point only once the list is empty.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a printGDIOverlay handler with a helper and cookie of its own.
    /// </summary>
    public void add_printGDIOverlay(IXpdfViewerEvents_printGDIOverlayEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Stored in the printGDIOverlay field of the helper.
        aIXpdfViewerEvents_SinkHelper.m_printGDIOverlayDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes one printGDIOverlay handler, matched by delegate equality, and unadvises it.
    /// </summary>
    public void remove_printGDIOverlay(IXpdfViewerEvents_printGDIOverlayEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_printGDIOverlayDelegate != null && aIXpdfViewerEvents_SinkHelper.m_printGDIOverlayDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Release and reset happen only for the final helper.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches a redraw handler through a fresh helper and a separate COM connection.
    /// </summary>
    public void add_redraw(IXpdfViewerEvents_redrawEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // Only the redraw field is set on this helper.
        aIXpdfViewerEvents_SinkHelper.m_redrawDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the first helper holding an equal redraw delegate and ends its connection.
    /// </summary>
    public void remove_redraw(IXpdfViewerEvents_redrawEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_redrawDelegate != null && aIXpdfViewerEvents_SinkHelper.m_redrawDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // Keeps the connection point while any other helper remains.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }
    /// <summary>
    /// Attaches an errorMsg handler by advising a new helper and keeping it in the shared list.
    /// </summary>
    public void add_errorMsg(IXpdfViewerEvents_errorMsgEventHandler Delegate) {
      lock (this) {
        if (m_ConnectionPoint == null) {
          Init();
        }
        IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = new IXpdfViewerEvents_SinkHelper();
        int aCookie = 0;
        m_ConnectionPoint.Advise(aIXpdfViewerEvents_SinkHelper, out aCookie);
        aIXpdfViewerEvents_SinkHelper.m_dwCookie = aCookie;
        // remove_errorMsg matches against this field.
        aIXpdfViewerEvents_SinkHelper.m_errorMsgDelegate = Delegate;
        m_aEventSinkHelpers.Add(aIXpdfViewerEvents_SinkHelper);
      }
    }

    /// <summary>
    /// Removes the earliest helper whose errorMsg delegate equals the argument and unadvises its
    /// cookie.
    /// </summary>
    public void remove_errorMsg(IXpdfViewerEvents_errorMsgEventHandler Delegate) {
      lock (this) {
        if (m_aEventSinkHelpers != null) {
          int aCnt = m_aEventSinkHelpers.Count;
          for (int i = 0; i < aCnt; i++) {
            IXpdfViewerEvents_SinkHelper aIXpdfViewerEvents_SinkHelper = (IXpdfViewerEvents_SinkHelper) m_aEventSinkHelpers[i];
            if (aIXpdfViewerEvents_SinkHelper.m_errorMsgDelegate != null && aIXpdfViewerEvents_SinkHelper.m_errorMsgDelegate.Equals(Delegate)) {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(aIXpdfViewerEvents_SinkHelper.m_dwCookie);
              // When this removal empties the list, the connection point is released and the
              // provider returns to its initial state.
              if (aCnt == 1) {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
      }
    }

    /// <summary>
    /// Runs the object's finalization logic now, instead of leaving it to the garbage collector.
    /// </summary>
    public void Dispose() {
      // MethodInfo.Invoke calls a virtual method with virtual dispatch. So invoking
      // Object.Finalize on this instance runs whatever finalizer the class declares, not the empty
      // base method.
      typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
      // Tells the collector not to run the finalizer again, since it has just run through
      // reflection.
      GC.SuppressFinalize(this);
    }
  }

}
