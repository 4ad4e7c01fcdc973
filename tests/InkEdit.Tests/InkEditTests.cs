/*
 * Tests an AxInkEdit wrapper and its COM event provider. The first three tests build the control
 * through OnForm as a designer would and check that text set early survives showing, that Change
 * fires on a text change, and that a KeyPress handler can rewrite a typed character. The last two
 * build the event provider by reflection over an InkEd.InkEdit. They check that handlers are added
 * and removed one by one and that disposing the provider detaches them all.
 */
using System;
using System.ComponentModel;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using AxINKEDLib;
using INKEDLib;
using Xunit;

namespace InkEdit.Tests
{
    public class InkEditTests
    {
        /// <summary>
        /// An AxInkEdit set up as MouseEditor's designer does, on a form.
        /// </summary>
        private static AxInkEdit OnForm(Form form)
        {
            AxInkEdit axInkEdit = new AxInkEdit();
            ((ISupportInitialize)axInkEdit).BeginInit();
            axInkEdit.Dock = DockStyle.Fill;
            axInkEdit.Enabled = true;
            axInkEdit.Name = "AxInkEdit1";
            // Null OcxState leaves the control with its default persisted state.
            axInkEdit.OcxState = null;
            axInkEdit.TabIndex = 0;
            form.Controls.Add(axInkEdit);
            ((ISupportInitialize)axInkEdit).EndInit();
            return axInkEdit;
        }

        /// <summary>
        /// The provider as the runtime makes it: the type the event interface names, made from
        /// the control.
        /// </summary>
        private static _IInkEditEvents_Event Provider(object control)
        {
            ComEventInterfaceAttribute attribute = (ComEventInterfaceAttribute)Attribute.GetCustomAttribute(typeof(_IInkEditEvents_Event), typeof(ComEventInterfaceAttribute));
            // The provider type comes from the ComEventInterfaceAttribute on the event interface
            // and is constructed with the control as its only argument.
            return (_IInkEditEvents_Event)Activator.CreateInstance(attribute.EventProvider, control);
        }

        [Fact]
        public void TextSetBeforeTheWindowShowsIsShown()
        {
            using (Form form = new Form())
            {
                AxInkEdit axInkEdit = OnForm(form);
                axInkEdit.Text = "<p>source</p>";
                form.Show();
                // Pumps the pending window messages so creation and layout finish before Text and
                // bounds are read.
                Application.DoEvents();
                Assert.Equal("<p>source</p>", axInkEdit.Text);
                // The hosted child must exactly fill the wrapper's client area, as docking
                // implies.
                Assert.Equal(axInkEdit.ClientRectangle, axInkEdit.Controls[0].Bounds);
            }
        }

        [Fact]
        public void ChangeIsRaisedForAChangeOfTheText()
        {
            using (Form form = new Form())
            {
                AxInkEdit axInkEdit = OnForm(form);
                object raisedBy = null;
                axInkEdit.Change += (sender, e) => raisedBy = sender;
                axInkEdit.Text = "<b>";
                // No form is shown here, so Change must fire synchronously inside the Text setter,
                // with the wrapper as sender.
                Assert.Same(axInkEdit, raisedBy);
            }
        }

        [Fact]
        public void KeyPressHandlerChangesTheCharacterTheControlReceives()
        {
            using (Form form = new Form())
            {
                AxInkEdit axInkEdit = OnForm(form);
                axInkEdit.KeyPressEvent += (sender, e) => e.@char = 'b';
                form.Show();
                Control control = axInkEdit.Controls[0];
                // A typed "a", as the message loop hands it to the control.
                MethodInfo wndProc = typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic);
                // WndProc is protected, hence reflection; 0x102 is WM_CHAR carrying 'a'.
                wndProc.Invoke(control, new object[] { Message.Create(control.Handle, 0x102, (IntPtr)'a', IntPtr.Zero) });
                // "b" proves the handler ran before insertion and its replacement character was
                // used.
                Assert.Equal("b", axInkEdit.Text);
            }
        }

        [Fact]
        public void ProviderDeliversToEachHandlerAddedAndNotToOneRemoved()
        {
            using (InkEd.InkEdit control = new InkEd.InkEdit())
            {
                _IInkEditEvents_Event provider = Provider(control);
                int first = 0, second = 0, third = 0;
                _IInkEditEvents_ChangeEventHandler removed = () => second++;
                provider.Change += () => first++;
                provider.Change += removed;
                provider.Change += () => third++;
                control.Text = "a";
                // Removes only the middle handler, leaving the ones added before and after it
                // subscribed.
                provider.Change -= removed;
                control.Text = "b";
                // First and third run for both "a" and "b", giving 2 each; second runs only for
                // "a", giving 1.
                Assert.Equal(new[] { 2, 1, 2 }, new[] { first, second, third });
            }
        }

        [Fact]
        public void DisposeUnadvisesEveryHandler()
        {
            using (InkEd.InkEdit control = new InkEd.InkEdit())
            {
                _IInkEditEvents_Event provider = Provider(control);
                int changes = 0, selChanges = 0;
                provider.Change += () => changes++;
                provider.SelChange += () => selChanges++;
                ((IDisposable)provider).Dispose();
                control.Text = "a";
                // A sum of zero shows neither the Change nor the SelChange handler ran after
                // Dispose.
                Assert.Equal(0, changes + selChanges);
            }
        }
    }
}
