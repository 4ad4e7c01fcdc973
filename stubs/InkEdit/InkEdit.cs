// Stand-in for the InkEdit control (ProgId InkEd.InkEdit), the Windows component for pen input and
// handwriting recognition. A plain RichTextBox that raises the control's events on the sinks
// advised on its one connection point. With no pen, Stroke, Gesture and RecognitionResult are never
// raised.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;
using INKEDLib;

namespace InkEd
{
    /// <summary>
    /// A RichTextBox that forwards its WinForms events to every sink registered through its single
    /// connection point.
    /// </summary>
    public class InkEdit : RichTextBox, IInkEdit, IConnectionPointContainer
    {
        private readonly ConnectionPoint connectionPoint = new ConnectionPoint();

        public InkEdit()
        {
            TextChanged += (sender, e) => Raise(sink => sink.Change());
            SelectionChanged += (sender, e) => Raise(sink => sink.SelChange());
            Click += (sender, e) => Raise(sink => sink.Click());
            DoubleClick += (sender, e) => Raise(sink => sink.DblClick());
            KeyDown += (sender, e) =>
            {
                int keyCode = (int)e.KeyCode;
                Raise(sink => sink.KeyDown(ref keyCode, Shift(e.Modifiers)));
            };
            KeyUp += (sender, e) =>
            {
                int keyCode = (int)e.KeyCode;
                Raise(sink => sink.KeyUp(ref keyCode, Shift(e.Modifiers)));
            };
            KeyPress += (sender, e) =>
            {
                int keyAscii = e.KeyChar;
                Raise(sink => sink.KeyPress(ref keyAscii));
                e.KeyChar = (char)keyAscii;
            };
            MouseDown += (sender, e) => Raise(sink => sink.MouseDown(Button(e), Shift(ModifierKeys), e.X, e.Y));
            MouseUp += (sender, e) => Raise(sink => sink.MouseUp(Button(e), Shift(ModifierKeys), e.X, e.Y));
            MouseMove += (sender, e) => Raise(sink => sink.MouseMove(Button(e), Shift(ModifierKeys), e.X, e.Y));
        }

        /// <summary>
        /// Shift 1, Ctrl 2, Alt 4, as the control passes them.
        /// </summary>
        private static short Shift(Keys modifiers)
        {
            return (short)((int)modifiers >> 16);
        }

        /// <summary>
        /// Left 1, right 2, middle 4, as the control passes them.
        /// </summary>
        private static short Button(MouseEventArgs e)
        {
            return (short)((int)e.Button >> 20);
        }

        private void Raise(Action<_IInkEditEvents> call)
        {
            foreach (_IInkEditEvents sink in connectionPoint.sinks.Values)
            {
                call(sink);
            }
        }

        /// <summary>
        /// Any IID gets the one connection point here, while COM containers report
        /// CONNECT_E_NOCONNECTION for an interface they do not source.
        /// </summary>
        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            ppCP = connectionPoint;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            throw new NotImplementedException();
        }

        private sealed class ConnectionPoint : IConnectionPoint
        {
            internal readonly Dictionary<int, _IInkEditEvents> sinks = new Dictionary<int, _IInkEditEvents>();

            private int lastCookie;

            public void Advise(object pUnkSink, out int pdwCookie)
            {
                pdwCookie = ++lastCookie;
                sinks.Add(pdwCookie, (_IInkEditEvents)pUnkSink);
            }

            /// <summary>
            /// An unknown cookie is silently ignored here, unlike COM connection points, which
            /// report CONNECT_E_NOCONNECTION.
            /// </summary>
            public void Unadvise(int dwCookie)
            {
                sinks.Remove(dwCookie);
            }

            public void GetConnectionInterface(out Guid pIID)
            {
                throw new NotImplementedException();
            }

            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
            {
                throw new NotImplementedException();
            }

            public void EnumConnections(out IEnumConnections ppEnum)
            {
                throw new NotImplementedException();
            }
        }
    }
}
