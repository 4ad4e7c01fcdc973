/*
 * Relays events from a COM ink-edit source to .NET delegates through the standard connection-point
 * mechanism. The provider is built around an object that implements IConnectionPointContainer. On
 * the first subscription it looks up the connection point for the event interface. Each add
 * creates one sink helper carrying a single delegate, advises it, and records its cookie in a list
 * that all thirteen events share. Each remove unadvises the first matching helper, and when the
 * last helper goes it releases the connection point so the next add starts over. A lock on the
 * provider object serializes every add and remove.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Threading;

namespace INKEDLib
{
    /// <summary>
    /// COM calls one of these sinks for each advised subscription. ClassInterfaceType.None means
    /// COM sees only the implemented event interface and no generated class interface, and FHidden
    /// keeps the type out of type-library browsers. Each callback forwards its arguments to the
    /// matching delegate field, and does nothing when that field is null.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IInkEditEvents_SinkHelper : _IInkEditEvents
    {
        /// <summary>
        /// The provider sets exactly one of these delegate fields on each helper it creates, so a
        /// helper made for Change leaves the other twelve null. When the source raises Click, every
        /// advised helper is called, but only those with a non-null m_ClickDelegate do anything.
        /// </summary>
        public _IInkEditEvents_ChangeEventHandler m_ChangeDelegate;

        public _IInkEditEvents_SelChangeEventHandler m_SelChangeDelegate;

        public _IInkEditEvents_KeyDownEventHandler m_KeyDownDelegate;

        public _IInkEditEvents_KeyUpEventHandler m_KeyUpDelegate;

        public _IInkEditEvents_MouseUpEventHandler m_MouseUpDelegate;

        public _IInkEditEvents_MouseDownEventHandler m_MouseDownDelegate;

        public _IInkEditEvents_KeyPressEventHandler m_KeyPressDelegate;

        public _IInkEditEvents_DblClickEventHandler m_DblClickDelegate;

        public _IInkEditEvents_ClickEventHandler m_ClickDelegate;

        public _IInkEditEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public _IInkEditEvents_StrokeEventHandler m_StrokeDelegate;

        public _IInkEditEvents_GestureEventHandler m_GestureDelegate;

        public _IInkEditEvents_RecognitionResultEventHandler m_RecognitionResultDelegate;

        /// <summary>
        /// Holds the cookie that Advise returned for this helper. The provider's remove accessors
        /// pass it to Unadvise to detach exactly this sink.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Raised with no arguments. The null check lets helpers made for other events ignore this
        /// callback silently.
        /// </summary>
        public void Change()
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate();
            }
        }

        public void SelChange()
        {
            if (m_SelChangeDelegate != null)
            {
                m_SelChangeDelegate();
            }
        }

        /// <summary>
        /// keyCode is passed by reference straight through, so a value the handler writes goes back
        /// to the COM caller. If no handler is set, the caller's value is left as it was.
        /// </summary>
        public void KeyDown(ref int keyCode, short shift)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(ref keyCode, shift);
            }
        }

        /// <summary>
        /// Same by-reference pass-through as KeyDown, applied to the key-release notification.
        /// </summary>
        public void KeyUp(ref int keyCode, short shift)
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(ref keyCode, shift);
            }
        }

        /// <summary>
        /// Forwards button, shift state and the x and y coordinates unchanged; this helper does no
        /// conversion or scaling.
        /// </summary>
        public void MouseUp(short button, short shift, int x, int y)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(button, shift, x, y);
            }
        }

        public void MouseDown(short button, short shift, int x, int y)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(button, shift, x, y);
            }
        }

        /// <summary>
        /// keyAscii is by reference, so a handler can replace the character code (for example,
        /// writing 0 in place of 65) and the source sees the new value. Without a handler, the
        /// value is returned untouched.
        /// </summary>
        public void KeyPress(ref int keyAscii)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(ref keyAscii);
            }
        }

        /// <summary>
        /// Like Click, this carries no arguments and only fires on the helper created for a
        /// DblClick subscription.
        /// </summary>
        public void DblClick()
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate();
            }
        }

        public void Click()
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate();
            }
        }

        /// <summary>
        /// Called for every pointer movement the source reports, with the same four arguments as
        /// MouseDown and MouseUp.
        /// </summary>
        public void MouseMove(short button, short shift, int x, int y)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(button, shift, x, y);
            }
        }

        /// <summary>
        /// cancel is a by-reference flag: a handler may set it to true and the COM caller reads it
        /// back after the call. With no handler, cancel keeps whatever value the caller passed in.
        /// </summary>
        public void Stroke(IInkCursor cursor, IInkStrokeDisp stroke, ref bool cancel)
        {
            if (m_StrokeDelegate != null)
            {
                m_StrokeDelegate(cursor, stroke, ref cancel);
            }
        }

        /// <summary>
        /// gestures arrives as a plain object and is handed on without inspection or conversion.
        /// cancel travels back to the caller exactly as in Stroke.
        /// </summary>
        public void Gesture(IInkCursor cursor, IInkStrokes strokes, object gestures, ref bool cancel)
        {
            if (m_GestureDelegate != null)
            {
                m_GestureDelegate(cursor, strokes, gestures, ref cancel);
            }
        }

        /// <summary>
        /// Passes the recognition result interface through to the handler as received.
        /// </summary>
        public void RecognitionResult(IInkRecognitionResult result)
        {
            if (m_RecognitionResultDelegate != null)
            {
                m_RecognitionResultDelegate(result);
            }
        }

        /// <summary>
        /// Internal so that only code in this assembly creates sinks; the provider's add accessors
        /// are where they are made.
        /// </summary>
        internal _IInkEditEvents_SinkHelper()
        {
            // These assignments restate the defaults a new object already has: cookie zero and
            // every delegate null. The provider overwrites the cookie and one delegate right after
            // Advise.
            m_dwCookie = 0;
            m_ChangeDelegate = null;
            m_SelChangeDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyUpDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyPressDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_MouseMoveDelegate = null;
            m_StrokeDelegate = null;
            m_GestureDelegate = null;
            m_RecognitionResultDelegate = null;
        }
    }
    internal sealed partial class _IInkEditEvents_EventProvider : _IInkEditEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor; Init queries it each time the connection point must be
        /// re-acquired.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// The one list of advised helpers, shared by all event types. It is null before the first
        /// add and again after the last remove, and Init recreates it.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means no sinks are currently advised; the add accessors test it to decide whether
        /// Init must run.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the event interface and starts a fresh, empty helper
        /// list. It is only called from inside an add accessor while the lock is held.
        /// </summary>
        private void Init()
        {
            IConnectionPoint connectionPoint = default;
            Guid iid;
            // These sixteen bytes are the interface identifier of the event interface; the
            // Guid(byte[]) constructor requires exactly sixteen.
            byte[] iidBytes = new byte[16];
            iidBytes[0] = 151;
            iidBytes[1] = 183;
            iidBytes[2] = 176;
            iidBytes[3] = 227;
            iidBytes[4] = 46;
            iidBytes[5] = 167;
            iidBytes[6] = 219;
            iidBytes[7] = 70;
            iidBytes[8] = 160;
            iidBytes[9] = 215;
            iidBytes[10] = 108;
            iidBytes[11] = 158;
            iidBytes[12] = 186;
            iidBytes[13] = 142;
            iidBytes[14] = 155;
            iidBytes[15] = 188;
            iid = new Guid(iidBytes);
            // Asks the container for the connection point that serves this interface; the result
            // is what every later Advise and Unadvise call goes through.
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // A new list is created on each Init, so helpers from an earlier connection are never
            // mixed with the current one.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Change and the twelve events after it share one add/remove pattern and differ only in
        /// which helper field holds the delegate.
        /// </summary>
        public event _IInkEditEvents_ChangeEventHandler Change
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    // Locks the provider itself. lockTaken becomes true only once the lock is
                    // held, so the finally block never calls Exit on a lock this thread did not
                    // acquire.
                    Monitor.Enter(this, ref lockTaken);
                    // This branch runs on the very first subscription, and again after a remove
                    // has released the connection point, so resubscribing works.
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    // Each subscription gets its own helper, even when the same delegate is added
                    // twice. Adding one handler twice therefore advises two sinks, and it needs
                    // two removes.
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    // Registers the helper with the COM source. If Advise throws, the helper is
                    // never added to the list, and the finally block still releases the lock.
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // The delegate is attached after Advise, so a callback that reaches this
                    // helper before this assignment finds the field null and is ignored.
                    sinkHelper.m_ChangeDelegate = value;
                    // Keeping the helper in the list is what lets remove find its cookie later.
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            // Detaches the first helper whose Change delegate equals value. Delegate equality
            // compares the target object and the method, not the reference.
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    // If nothing was ever added, or everything has already been removed, the list
                    // is null and remove does nothing.
                    if (m_aEventSinkHelpers != null)
                    {
                        // Count is taken before any removal. That is safe here because the loop
                        // stops as soon as one match is removed.
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Helpers made for other events have null in this field and are
                                // skipped by the first test.
                                if (sinkHelper.m_ChangeDelegate != null && sinkHelper.m_ChangeDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    // Unadvise uses the cookie stored at add time, so only this
                                    // helper stops receiving callbacks.
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    // count is the size before removal. With 3 helpers, count is 3
                                    // and the list drops to 2 while the connection point stays.
                                    // With exactly 1 helper, count is 1 and the code below tears
                                    // everything down.
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    // Runs only when the list just became empty across all event
                                    // types. It releases the connection point, and the nulls below
                                    // make the next add call Init again.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                // When no helper matches, the loop ends after count steps without
                                // changing anything.
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// The lifecycle matches Change, with the delegate stored in m_SelChangeDelegate.
        /// </summary>
        public event _IInkEditEvents_SelChangeEventHandler SelChange
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Only this field is set, so this helper reacts to selection-change callbacks
                    // alone.
                    sinkHelper.m_SelChangeDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            // If a SelChange handler is removed while helpers for other events remain, count is
            // above 1 and the connection point survives.
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Matching reads m_SelChangeDelegate only, so a handler added to a
                                // different event is never detached here, even if it is the same
                                // delegate.
                                if (sinkHelper.m_SelChangeDelegate != null && sinkHelper.m_SelChangeDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a KeyDown handler; the handler receives keyCode by reference through the
        /// helper.
        /// </summary>
        public event _IInkEditEvents_KeyDownEventHandler KeyDown
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Adding the same KeyDown handler twice creates two helpers with separate
                    // cookies, and the handler is called twice per key press.
                    sinkHelper.m_KeyDownDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Only the first matching helper in list order is removed per
                                // call, so a handler added twice needs two removes.
                                if (sinkHelper.m_KeyDownDelegate != null && sinkHelper.m_KeyDownDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Same shape as KeyDown; the delegate lands in m_KeyUpDelegate.
        /// </summary>
        public event _IInkEditEvents_KeyUpEventHandler KeyUp
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Set only after Advise has returned a cookie.
                    sinkHelper.m_KeyUpDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Only helpers created for KeyUp pass this test, because the other
                                // twelve delegate fields stay null on them.
                                if (sinkHelper.m_KeyUpDelegate != null && sinkHelper.m_KeyUpDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a MouseUp handler through its own advised sink.
        /// </summary>
        public event _IInkEditEvents_MouseUpEventHandler MouseUp
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // The helper's MouseUp method forwards all four arguments to this delegate.
                    sinkHelper.m_MouseUpDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Removing a MouseUp handler that was never added finds no match,
                                // so it neither throws nor changes the list.
                                if (sinkHelper.m_MouseUpDelegate != null && sinkHelper.m_MouseUpDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// MouseDown follows the same add and remove lifecycle as the other events.
        /// </summary>
        public event _IInkEditEvents_MouseDownEventHandler MouseDown
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Stored on a fresh helper whose cookie was assigned just above.
                    sinkHelper.m_MouseDownDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // The comparison runs only on non-null fields, so Equals is never
                                // called on a null delegate.
                                if (sinkHelper.m_MouseDownDelegate != null && sinkHelper.m_MouseDownDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a KeyPress handler, which can rewrite keyAscii through the helper.
        /// </summary>
        public event _IInkEditEvents_KeyPressEventHandler KeyPress
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // If several KeyPress helpers are advised, each receives the same by-reference
                    // variable in turn, so a later handler sees the value an earlier one wrote.
                    sinkHelper.m_KeyPressDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // On a match the helper leaves the list before Unadvise is called,
                                // so it is not kept even if Unadvise throws.
                                if (sinkHelper.m_KeyPressDelegate != null && sinkHelper.m_KeyPressDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// The DblClick subscription uses the same per-subscription helper scheme.
        /// </summary>
        public event _IInkEditEvents_DblClickEventHandler DblClick
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // A helper's delegate field is only ever written here, just after Advise;
                    // nothing later reassigns it.
                    sinkHelper.m_DblClickDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Matches by delegate equality on m_DblClickDelegate only.
                                if (sinkHelper.m_DblClickDelegate != null && sinkHelper.m_DblClickDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Click subscriptions are advised and recorded like every other event.
        /// </summary>
        public event _IInkEditEvents_ClickEventHandler Click
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Only Click callbacks on this helper reach the delegate stored here.
                    sinkHelper.m_ClickDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // The same scan-and-break removal: at most one helper leaves the
                                // list per call.
                                if (sinkHelper.m_ClickDelegate != null && sinkHelper.m_ClickDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// MouseMove may fire often, and every advised helper is called each time, even helpers
        /// whose MouseMove field is null.
        /// </summary>
        public event _IInkEditEvents_MouseMoveEventHandler MouseMove
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Attaches the handler that the helper's MouseMove method invokes.
                    sinkHelper.m_MouseMoveDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Only the matching MouseMove helper is unadvised; helpers for
                                // other events stay connected.
                                if (sinkHelper.m_MouseMoveDelegate != null && sinkHelper.m_MouseMoveDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a Stroke handler, which can report cancellation back through its by-reference
        /// flag.
        /// </summary>
        public event _IInkEditEvents_StrokeEventHandler Stroke
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Set after the helper is advised and its cookie recorded.
                    sinkHelper.m_StrokeDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // The cast back to the helper type relies on the list holding only
                                // helpers, which every add guarantees.
                                if (sinkHelper.m_StrokeDelegate != null && sinkHelper.m_StrokeDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    // This release happens only when the removed Stroke helper was
                                    // the last helper of any kind.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Gesture subscriptions follow the same lifecycle; the handler gets the cursor, the
        /// strokes, the gestures object and a cancel flag.
        /// </summary>
        public event _IInkEditEvents_GestureEventHandler Gesture
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // Only the Gesture field is populated on this helper.
                    sinkHelper.m_GestureDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // Delegate equality decides the match, so removing needs a
                                // delegate equal to the one added, not necessarily the same
                                // instance.
                                if (sinkHelper.m_GestureDelegate != null && sinkHelper.m_GestureDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    // Once the connection point is released and set to null, the
                                    // next add of any event calls Init and builds a new list.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// RecognitionResult is the last event on the provider and uses the same add and remove
        /// pattern.
        /// </summary>
        public event _IInkEditEvents_RecognitionResultEventHandler RecognitionResult
        {
            add
            {
                _IInkEditEvents_SinkHelper sinkHelper = default;
                int pdwCookie;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    sinkHelper = new _IInkEditEvents_SinkHelper();
                    pdwCookie = 0;
                    m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                    sinkHelper.m_dwCookie = pdwCookie;
                    // This helper forwards recognition results only to this delegate.
                    sinkHelper.m_RecognitionResultDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
            remove
            {
                int count = default;
                int index = default;
                _IInkEditEvents_SinkHelper sinkHelper = default;
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        count = m_aEventSinkHelpers.Count;
                        index = 0;
                        if (0 < count)
                        {
                            do
                            {
                                sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                                // If several helpers hold equal RecognitionResult delegates, the
                                // one earliest in the list is removed first.
                                if (sinkHelper.m_RecognitionResultDelegate != null && sinkHelper.m_RecognitionResultDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(index);
                                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                    if (count > 1)
                                    {
                                        break;
                                    }
                                    // As in every remove, the COM reference is released only when
                                    // the shared list had exactly one entry.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                    break;
                                }
                                index++;
                            }
                            while (index < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Stores the container without querying it; no connection point is looked up until the
        /// first add. The cast fails with InvalidCastException if the object does not implement
        /// IConnectionPointContainer.
        /// </summary>
        public _IInkEditEvents_EventProvider(object connectionPointContainer)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer)connectionPointContainer;
        }

        /// <summary>
        /// Calls Finalize directly and then tells the garbage collector not to run the finalizer
        /// again for this object.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
    /// <summary>
    /// Maps the two appearance names to 0 and 1.
    /// </summary>
    public enum AppearanceConstants
    {
        rtfFlat = 0,
        rtfThreeD = 1
    }

    /// <summary>
    /// Maps the two border-style names to 0 and 1.
    /// </summary>
    public enum BorderStyleConstants
    {
        rtfNoBorder = 0,
        rtfFixedSingle = 1
    }
}
