/*
 * Defines the generic Host helper that both wrapper test classes use, then tests the Diagram
 * wrapper. Ids returned by its add calls must match the control's model. Events raised on the
 * control, or set off by a wrapper method, must reach the wrapper's handlers. A wrapper never put
 * on a form must refuse calls.
 */
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using AxSolsaDex;
using DiagramStub;
using Xunit;

namespace CSharpTests
{
    /// <summary>AxRENTATODiagram hosted on a form, with the stand-in App.config registers for its CLSID.</summary>
    public class AxRENTATODiagramTests
    {
        /// <summary>A wrapper as the designer sets one up, on a form that is then shown.</summary>
        public static T Host<T>(Form form) where T : AxHost, new()
        {
            // Follows the order that designer code uses: properties are set between BeginInit and
            // EndInit, and the wrapper is added to its parent before EndInit. Showing the form and
            // pumping pending messages then lets the control exist before any call.
            var draw = new T();
            ((ISupportInitialize)draw).BeginInit();
            draw.Dock = DockStyle.Fill;
            form.Controls.Add(draw);
            ((ISupportInitialize)draw).EndInit();
            form.Show();
            Application.DoEvents();
            return draw;
        }

        [Fact]
        public void HostedWrapperForwardsCallsAndRaisesEvents()
        {
            using (var form = new Form())
            {
                var draw = Host<AxRENTATODiagram>(form);
                DiagramControl control = form.Controls.OfType<DiagramControl>().Single();

                int rect = draw.AddRectShape(20, 20, 120, 120, "my rect");
                // The port is a separate model item with its own id, and the model records the
                // rectangle as its owner.
                int port = draw.AddDefaultPort(rect, 1.0, 0.25);
                Assert.Equal(control.Model.Items.Single(i => i.Kind == "rect").Id, rect);
                Assert.Equal(rect, control.Model.Find(port).Owner);
                Assert.NotEqual(rect, port);

                int doubleClicks = 0, protections = 0;
                draw.DoLButtonDblClk += (sender, e) => doubleClicks++;
                draw.DoShowProtDlgEvent += (sender, e) => protections++;
                control.Raise("DoLButtonDblClk");
                // Calling the wrapper method by itself fires DoShowProtDlgEvent once; no Raise is
                // needed.
                draw.DoShowProtDlg();
                Assert.Equal(1, doubleClicks);
                Assert.Equal(1, protections);
            }
        }

        [Fact]
        public void CallBeforeTheControlIsAttachedThrows()
        {
            // This wrapper never joins a form, so it has no live control and the call throws with
            // the method's name in its text.
            var draw = new AxRENTATODiagram();
            var error = Assert.Throws<AxHost.InvalidActiveXStateException>(() => draw.AddRectShape(0, 0, 1, 1, ""));
            Assert.Contains("AddRectShape", error.ToString());
        }
    }
}
