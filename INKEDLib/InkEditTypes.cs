using System;
using System.Runtime.InteropServices;
using System.Threading;

namespace INKEDLib
{
    public delegate void _IInkEditEvents_ChangeEventHandler();

    public delegate void _IInkEditEvents_SelChangeEventHandler();

    public delegate void _IInkEditEvents_KeyDownEventHandler(ref int pKey, short shiftKey);

    public delegate void _IInkEditEvents_KeyUpEventHandler(ref int pKey, short shiftKey);

    public delegate void _IInkEditEvents_MouseUpEventHandler(short button, short shiftKey, int xMouse, int yMouse);

    public delegate void _IInkEditEvents_MouseDownEventHandler(short button, short shiftKey, int xMouse, int yMouse);

    public delegate void _IInkEditEvents_KeyPressEventHandler(ref int @char);

    public delegate void _IInkEditEvents_DblClickEventHandler();

    public delegate void _IInkEditEvents_ClickEventHandler();

    public delegate void _IInkEditEvents_MouseMoveEventHandler(short button, short shiftKey, int xMouse, int yMouse);

    public delegate void _IInkEditEvents_StrokeEventHandler(IInkCursor cursor, IInkStrokeDisp stroke, ref bool cancel);

    public delegate void _IInkEditEvents_GestureEventHandler(IInkCursor cursor, IInkStrokes strokes, object gestures, ref bool cancel);

    public delegate void _IInkEditEvents_RecognitionResultEventHandler(IInkRecognitionResult recognitionResult);

    /// <summary>
    /// The control's Text, which the wrapper reads and writes.
    /// </summary>
    public interface IInkEdit
    {
        string Text { get; set; }
    }

    /// <summary>
    /// The events the control raises on the sinks advised on its connection point. The GUID is the
    /// IID that _IInkEditEvents_EventProvider.Init builds from its bytes.
    /// </summary>
    [Guid("e3b0b797-a72e-46db-a0d7-6c9eba8e9bbc")]
    public interface _IInkEditEvents
    {
        void Change();

        void SelChange();

        void KeyDown(ref int pKey, short shiftKey);

        void KeyUp(ref int pKey, short shiftKey);

        void MouseUp(short button, short shiftKey, int xMouse, int yMouse);

        void MouseDown(short button, short shiftKey, int xMouse, int yMouse);

        void KeyPress(ref int @char);

        void DblClick();

        void Click();

        void MouseMove(short button, short shiftKey, int xMouse, int yMouse);

        void Stroke(IInkCursor cursor, IInkStrokeDisp stroke, ref bool cancel);

        void Gesture(IInkCursor cursor, IInkStrokes strokes, object gestures, ref bool cancel);

        void RecognitionResult(IInkRecognitionResult recognitionResult);
    }

    /// <summary>
    /// The .NET events of the control. The runtime makes the provider named here from the control
    /// object when a handler is first added.
    /// </summary>
    [ComEventInterface(typeof(_IInkEditEvents), typeof(_IInkEditEvents_EventProvider))]
    public interface _IInkEditEvents_Event
    {
        event _IInkEditEvents_ChangeEventHandler Change;

        event _IInkEditEvents_SelChangeEventHandler SelChange;

        event _IInkEditEvents_KeyDownEventHandler KeyDown;

        event _IInkEditEvents_KeyUpEventHandler KeyUp;

        event _IInkEditEvents_MouseUpEventHandler MouseUp;

        event _IInkEditEvents_MouseDownEventHandler MouseDown;

        event _IInkEditEvents_KeyPressEventHandler KeyPress;

        event _IInkEditEvents_DblClickEventHandler DblClick;

        event _IInkEditEvents_ClickEventHandler Click;

        event _IInkEditEvents_MouseMoveEventHandler MouseMove;

        event _IInkEditEvents_StrokeEventHandler Stroke;

        event _IInkEditEvents_GestureEventHandler Gesture;

        event _IInkEditEvents_RecognitionResultEventHandler RecognitionResult;
    }

    /// <summary>
    /// Pen objects the events only pass along.
    /// </summary>
    public interface IInkCursor
    {
    }

    public interface IInkStrokeDisp
    {
    }

    public interface IInkStrokes
    {
    }

    public interface IInkRecognitionResult
    {
    }

    internal sealed partial class _IInkEditEvents_EventProvider
    {
        /// <summary>
        /// Unadvises every sink still listed and releases the connection point, under the same lock
        /// as the accessors. Nothing is attached while m_ConnectionPoint is null. Like a finalizer
        /// it throws nothing: releasing a connection point that is not a COM object fails.
        /// </summary>
        public void Finalize()
        {
            int count = default;
            int index = default;
            _IInkEditEvents_SinkHelper sinkHelper = default;
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint != null)
                {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            sinkHelper = (_IInkEditEvents_SinkHelper)m_aEventSinkHelpers[index];
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            index++;
                        }
                        while (index < count);
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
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
}
