// The WinForms wrapper of the InkEdit control. Under Mono an AxHost cannot be shown and
// AxHost.ConnectionPointCookie is not implemented, so this is a plain Control that creates the
// control by its class at run time, shows it filling itself and advises its own event sink on it.
namespace AxINKEDLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices.ComTypes;
    using System.Windows.Forms;

    /// <summary>
    /// Wraps a control object that is also a COM connection point container: its own Text maps to
    /// that object's text, and the object's events come back through one advised sink to the public
    /// events below.
    /// </summary>
    public class AxInkEdit : Control, ISupportInitialize
    {

        /// <summary>
        /// This single object is used three ways: as IInkEdit, as the child Control that is shown,
        /// and as the connection point container.
        /// </summary>
        private INKEDLib.IInkEdit ocx;

        private AxInkEditEventMulticaster eventMulticaster;

        /// <summary>
        /// Kept with the cookie so Dispose can detach the sink from the same connection point it
        /// was advised on.
        /// </summary>
        private IConnectionPoint connectionPoint;

        /// <summary>
        /// Set by Advise in the constructor; Dispose passes it back to Unadvise.
        /// </summary>
        private int cookie;

        public AxInkEdit()
        {
            // Passing true makes Type.GetType throw if the type cannot be loaded, so a missing
            // assembly fails here. The cast also throws if the created object does not implement
            // IInkEdit.
            this.ocx = (INKEDLib.IInkEdit)Activator.CreateInstance(Type.GetType("InkEd.InkEdit, InkEdit", true));
            // The object must also derive from Control, or this cast throws and the constructor
            // fails.
            Control control = (Control)this.ocx;
            // Filling the wrapper makes the child follow every resize of the wrapper without extra
            // layout code.
            control.Dock = DockStyle.Fill;
            this.Controls.Add(control);
            // The sink is given this wrapper; the Raise methods below are internal, so they can
            // only be called from inside this assembly.
            this.eventMulticaster = new AxInkEditEventMulticaster(this);
            // The IID comes from the interface type's Guid, so the connection point looked up is
            // the one for the interface the sink implements.
            Guid iid = typeof(INKEDLib._IInkEditEvents).GUID;
            ((IConnectionPointContainer)this.ocx).FindConnectionPoint(ref iid, out this.connectionPoint);
            // If Advise throws, the constructor fails and no cookie is stored.
            this.connectionPoint.Advise(this.eventMulticaster, out this.cookie);
        }

        /// <summary>
        /// The designer's saved state of the control; kept as it is given.
        /// </summary>
        public AxHost.State OcxState { get; set; }

        /// <summary>
        /// No text is stored in the wrapper itself. Reads and writes go straight to the inner
        /// control.
        /// </summary>
        public override string Text
        {
            get
            {
                return this.ocx.Text;
            }
            set
            {
                this.ocx.Text = value;
            }
        }

        public event EventHandler Change;

        public event EventHandler SelChange;

        public event _IInkEditEvents_KeyDownEventHandler KeyDownEvent;

        public event _IInkEditEvents_KeyUpEventHandler KeyUpEvent;

        public event _IInkEditEvents_MouseUpEventHandler MouseUpEvent;

        public event _IInkEditEvents_MouseDownEventHandler MouseDownEvent;

        public event _IInkEditEvents_KeyPressEventHandler KeyPressEvent;

        public event EventHandler DblClick;

        public event EventHandler ClickEvent;

        public event _IInkEditEvents_MouseMoveEventHandler MouseMoveEvent;

        public event _IInkEditEvents_StrokeEventHandler Stroke;

        public event _IInkEditEvents_GestureEventHandler Gesture;

        public event _IInkEditEvents_RecognitionResultEventHandler RecognitionResult;

        /// <summary>
        /// Each Raise method passes sender and e through unchanged. When no handler is attached,
        /// the event is dropped.
        /// </summary>
        internal void RaiseOnChange(object sender, EventArgs e)
        {
            if (this.Change != null)
            {
                this.Change(sender, e);
            }
        }

        internal void RaiseOnSelChange(object sender, EventArgs e)
        {
            if (this.SelChange != null)
            {
                this.SelChange(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, _IInkEditEvents_KeyDownEvent e)
        {
            if (this.KeyDownEvent != null)
            {
                this.KeyDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, _IInkEditEvents_KeyUpEvent e)
        {
            if (this.KeyUpEvent != null)
            {
                this.KeyUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, _IInkEditEvents_MouseUpEvent e)
        {
            if (this.MouseUpEvent != null)
            {
                this.MouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, _IInkEditEvents_MouseDownEvent e)
        {
            if (this.MouseDownEvent != null)
            {
                this.MouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, _IInkEditEvents_KeyPressEvent e)
        {
            if (this.KeyPressEvent != null)
            {
                this.KeyPressEvent(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, EventArgs e)
        {
            if (this.DblClick != null)
            {
                this.DblClick(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if (this.ClickEvent != null)
            {
                this.ClickEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, _IInkEditEvents_MouseMoveEvent e)
        {
            if (this.MouseMoveEvent != null)
            {
                this.MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnStroke(object sender, _IInkEditEvents_StrokeEvent e)
        {
            if (this.Stroke != null)
            {
                this.Stroke(sender, e);
            }
        }

        internal void RaiseOnGesture(object sender, _IInkEditEvents_GestureEvent e)
        {
            if (this.Gesture != null)
            {
                this.Gesture(sender, e);
            }
        }

        internal void RaiseOnRecognitionResult(object sender, _IInkEditEvents_RecognitionResultEvent e)
        {
            if (this.RecognitionResult != null)
            {
                this.RecognitionResult(sender, e);
            }
        }

        /// <summary>
        /// The control exists from the constructor on, so the designer's initialization needs no
        /// more.
        /// </summary>
        public void BeginInit()
        {
        }

        /// <summary>
        /// Like BeginInit, this has nothing to finish.
        /// </summary>
        public void EndInit()
        {
        }

        /// <summary>
        /// The COM connection is detached only on an explicit Dispose. When called from the
        /// finalizer, disposing is false and no call is made on the connection point.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // This runs before base.Dispose, which disposes the child controls, so the sink is
                // unadvised while the inner control still exists.
                this.connectionPoint.Unadvise(this.cookie);
            }
            base.Dispose(disposing);
        }
    }
}
