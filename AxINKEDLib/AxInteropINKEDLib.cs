/*
 * Relays events from a COM ink-edit control to .NET handlers. Each callback of the
 * `_IInkEditEvents` sink creates an argument object holding its parameters. It then passes that
 * object to a matching Raise method on the owning `AxInkEdit`, with that control as sender. For
 * callbacks with `ref` parameters, the value is read back from the argument object after raising,
 * so handlers can change what the control receives. The delegates at the end give the handler
 * signatures for the custom argument types.
 */
namespace AxINKEDLib

{

	
    /// <summary>
    /// Fields are public and writable. The key callbacks read `pKey` back after handlers run, so a
    /// handler that assigns it changes the key code returned to the control. `shiftKey` is never
    /// read back.
    /// </summary>
    public class _IInkEditEvents_KeyDownEvent
    {

        public int pKey;

        public short shiftKey;

        public _IInkEditEvents_KeyDownEvent(int pKey, short shiftKey)
        {
            this.pKey = pKey;
            this.shiftKey = shiftKey;
        }
    }

    /// <summary>
    /// Works like the key-down arguments: only `pKey` is copied back into the caller's `ref`
    /// parameter, and `shiftKey` is input only.
    /// </summary>
    public class _IInkEditEvents_KeyUpEvent
    {

        public int pKey;

        public short shiftKey;

        public _IInkEditEvents_KeyUpEvent(int pKey, short shiftKey)
        {
            this.pKey = pKey;
            this.shiftKey = shiftKey;
        }
    }

    /// <summary>
    /// All four values flow one way. `MouseUp` does not read this object after raising, so edits
    /// made by handlers have no effect on the control.
    /// </summary>
    public class _IInkEditEvents_MouseUpEvent
    {

        public short button;

        public short shiftKey;

        public int xMouse;

        public int yMouse;

        public _IInkEditEvents_MouseUpEvent(short button, short shiftKey, int xMouse, int yMouse)
        {
            this.button = button;
            this.shiftKey = shiftKey;
            this.xMouse = xMouse;
            this.yMouse = yMouse;
        }
    }

    public class _IInkEditEvents_MouseDownEvent
    {

        public short button;

        public short shiftKey;

        public int xMouse;

        public int yMouse;

        public _IInkEditEvents_MouseDownEvent(short button, short shiftKey, int xMouse, int yMouse)
        {
            this.button = button;
            this.shiftKey = shiftKey;
            this.xMouse = xMouse;
            this.yMouse = yMouse;
        }
    }

    /// <summary>
    /// The `@` prefix lets the keyword `char` be used as a field name. `KeyPress` reads this field
    /// back after raising and returns it to the control through its `ref` parameter.
    /// </summary>
    public class _IInkEditEvents_KeyPressEvent
    {

        public int @char;

        public _IInkEditEvents_KeyPressEvent(int @char)
        {
            this.@char = @char;
        }
    }

    public class _IInkEditEvents_MouseMoveEvent
    {

        public short button;

        public short shiftKey;

        public int xMouse;

        public int yMouse;

        public _IInkEditEvents_MouseMoveEvent(short button, short shiftKey, int xMouse, int yMouse)
        {
            this.button = button;
            this.shiftKey = shiftKey;
            this.xMouse = xMouse;
            this.yMouse = yMouse;
        }
    }

    /// <summary>
    /// Only `cancel` is read back after raising. For example, it arrives as false, a handler sets
    /// `e.cancel = true`, and `Stroke` then writes true into the control's `ref` argument.
    /// </summary>
    public class _IInkEditEvents_StrokeEvent
    {

        public INKEDLib.IInkCursor cursor;

        public INKEDLib.IInkStrokeDisp stroke;

        public bool cancel;

        public _IInkEditEvents_StrokeEvent(INKEDLib.IInkCursor cursor, INKEDLib.IInkStrokeDisp stroke, bool cancel)
        {
            this.cursor = cursor;
            this.stroke = stroke;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// `gestures` is typed `object` and is passed through untouched. As with strokes, only `cancel`
    /// is copied back to the caller.
    /// </summary>
    public class _IInkEditEvents_GestureEvent
    {

        public INKEDLib.IInkCursor cursor;

        public INKEDLib.IInkStrokes strokes;

        public object gestures;

        public bool cancel;

        public _IInkEditEvents_GestureEvent(INKEDLib.IInkCursor cursor, INKEDLib.IInkStrokes strokes, object gestures, bool cancel)
        {
            this.cursor = cursor;
            this.strokes = strokes;
            this.gestures = gestures;
            this.cancel = cancel;
        }
    }

    /// <summary>
    /// Carries the recognition result to handlers; nothing is read back from it.
    /// </summary>
    public class _IInkEditEvents_RecognitionResultEvent
    {

        public INKEDLib.IInkRecognitionResult recognitionResult;

        public _IInkEditEvents_RecognitionResultEvent(INKEDLib.IInkRecognitionResult recognitionResult)
        {
            this.recognitionResult = recognitionResult;
        }
    }

	
    /// <summary>
    /// `ClassInterfaceType.None` stops COM interop from generating a class interface. COM sees only
    /// the implemented event interface, and it calls these methods through that interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxInkEditEventMulticaster : INKEDLib._IInkEditEvents
    {
		
        /// <summary>
        /// The single control that every callback raises on. It is also the `sender` handlers
        /// receive. It is set once in the constructor and never replaced.
        /// </summary>
        private AxInkEdit parent;
        
        public AxInkEditEventMulticaster(AxInkEdit parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// The change, selection, click and double-click callbacks carry no data, so each call
        /// passes a fresh empty `EventArgs`.
        /// </summary>
        public virtual void Change()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnChange(this.parent, e);
        }
        
        public virtual void SelChange()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnSelChange(this.parent, e);
        }
        
        /// <summary>
        /// The order of steps matters: build the arguments from the incoming value, raise, then
        /// copy `e.pKey` back. If `pKey` arrives as 65 and a handler sets `e.pKey` to 0, the
        /// control receives 0. With no handler changes, 65 is returned unchanged.
        /// </summary>
        public virtual void KeyDown(ref int pKey, short shiftKey)
        {
            _IInkEditEvents_KeyDownEvent e = new _IInkEditEvents_KeyDownEvent(pKey, shiftKey);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            pKey = e.pKey;
        }
        
        public virtual void KeyUp(ref int pKey, short shiftKey)
        {
            _IInkEditEvents_KeyUpEvent e = new _IInkEditEvents_KeyUpEvent(pKey, shiftKey);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            pKey = e.pKey;
        }
        
        /// <summary>
        /// The mouse callbacks have no `ref` parameters, so nothing is copied back from the
        /// argument object.
        /// </summary>
        public virtual void MouseUp(short button, short shiftKey, int xMouse, int yMouse)
        {
            _IInkEditEvents_MouseUpEvent e = new _IInkEditEvents_MouseUpEvent(button, shiftKey, xMouse, yMouse);
            this.parent.RaiseOnMouseUpEvent(this.parent, e);
        }
        
        public virtual void MouseDown(short button, short shiftKey, int xMouse, int yMouse)
        {
            _IInkEditEvents_MouseDownEvent e = new _IInkEditEvents_MouseDownEvent(button, shiftKey, xMouse, yMouse);
            this.parent.RaiseOnMouseDownEvent(this.parent, e);
        }
        
        /// <summary>
        /// Same raise-then-copy-back sequence as the key callbacks, applied to the character code.
        /// </summary>
        public virtual void KeyPress(ref int @char)
        {
            _IInkEditEvents_KeyPressEvent e = new _IInkEditEvents_KeyPressEvent(@char);
            this.parent.RaiseOnKeyPressEvent(this.parent, e);
            @char = e.@char;
        }
        
        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDblClick(this.parent, e);
        }
        
        public virtual void Click()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnClickEvent(this.parent, e);
        }
        
        public virtual void MouseMove(short button, short shiftKey, int xMouse, int yMouse)
        {
            _IInkEditEvents_MouseMoveEvent e = new _IInkEditEvents_MouseMoveEvent(button, shiftKey, xMouse, yMouse);
            this.parent.RaiseOnMouseMoveEvent(this.parent, e);
        }
        
        /// <summary>
        /// A handler's decision to cancel reaches the control only because `e.cancel` is copied
        /// into the `ref` parameter after raising.
        /// </summary>
        public virtual void Stroke(INKEDLib.IInkCursor cursor, INKEDLib.IInkStrokeDisp stroke, ref bool cancel)
        {
            _IInkEditEvents_StrokeEvent e = new _IInkEditEvents_StrokeEvent(cursor, stroke, cancel);
            this.parent.RaiseOnStroke(this.parent, e);
            cancel = e.cancel;
        }
        
        /// <summary>
        /// The gesture collection is forwarded as is, and only `cancel` returns to the control.
        /// </summary>
        public virtual void Gesture(INKEDLib.IInkCursor cursor, INKEDLib.IInkStrokes strokes, object gestures, ref bool cancel)
        {
            _IInkEditEvents_GestureEvent e = new _IInkEditEvents_GestureEvent(cursor, strokes, gestures, cancel);
            this.parent.RaiseOnGesture(this.parent, e);
            cancel = e.cancel;
        }
        
        /// <summary>
        /// One-way: the result is wrapped and raised, and nothing is returned.
        /// </summary>
        public virtual void RecognitionResult(INKEDLib.IInkRecognitionResult recognitionResult)
        {
            _IInkEditEvents_RecognitionResultEvent e = new _IInkEditEvents_RecognitionResultEvent(recognitionResult);
            this.parent.RaiseOnRecognitionResult(this.parent, e);
        }
    }
    
    /// <summary>
    /// Handler signatures for the callbacks that use custom argument types; callbacks without data
    /// use plain `EventArgs` instead.
    /// </summary>
    public delegate void _IInkEditEvents_GestureEventHandler(object sender, _IInkEditEvents_GestureEvent e);
    
    public delegate void _IInkEditEvents_KeyDownEventHandler(object sender, _IInkEditEvents_KeyDownEvent e);
    
    public delegate void _IInkEditEvents_KeyPressEventHandler(object sender, _IInkEditEvents_KeyPressEvent e);
    
    public delegate void _IInkEditEvents_KeyUpEventHandler(object sender, _IInkEditEvents_KeyUpEvent e);
    
    public delegate void _IInkEditEvents_MouseDownEventHandler(object sender, _IInkEditEvents_MouseDownEvent e);
    
    public delegate void _IInkEditEvents_MouseMoveEventHandler(object sender, _IInkEditEvents_MouseMoveEvent e);
    
    public delegate void _IInkEditEvents_MouseUpEventHandler(object sender, _IInkEditEvents_MouseUpEvent e);
    
    public delegate void _IInkEditEvents_RecognitionResultEventHandler(object sender, _IInkEditEvents_RecognitionResultEvent e);
    
    public delegate void _IInkEditEvents_StrokeEventHandler(object sender, _IInkEditEvents_StrokeEvent e);
}
