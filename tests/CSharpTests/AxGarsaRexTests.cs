/*
 * Hosts the Draw wrapper on a shown form through the shared Host helper and checks both
 * directions: wrapper calls change the underlying DiagramControl's model, and window messages or
 * named events on that control come back as wrapper events.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using AxGarsaRex;
using DiagramStub;
using Xunit;

namespace CSharpTests
{
    /// <summary>AxRENTATODraw hosted on a form, with the stand-in App.config registers for its CLSID.</summary>
    public class AxRENTATODrawTests
    {
        [Fact]
        public void HostedWrapperForwardsCallsAndRaisesEvents()
        {
            using (var form = new Form())
            {
                var draw = AxRENTATODiagramTests.Host<AxRENTATODraw>(form);
                DiagramControl control = form.Controls.OfType<DiagramControl>().Single();

                int box = draw.AddBoxShape(20, 20, 100, 50, "box");
                draw.SetCurrentText(box, "renamed");
                Assert.Equal("renamed", control.Model.Find(box).Caption);
                Assert.Equal("renamed", draw.GetCurrentText(box));
                // WriteToBlob stores a snapshot under the handle it writes into blob. Moving the
                // box to 200,200 and then reading that blob back brings X from 200 back to 20.
                int blob = 0;
                Assert.True(draw.WriteToBlob(ref blob, 4));
                draw.MoveShapeTo(box, 200, 200);
                Assert.True(draw.ReadFromBlob(blob, 4));
                Assert.Equal(20, control.Model.Find(box).Bounds.X);

                int x = -1, y = -1, tables = 0;
                draw.OnContextClickBackground += (sender, e) => { x = e.x; y = e.y; };
                draw.DoDrawTableEvent += (sender, e) => tables++;
                // lParam carries x in its low 16 bits and y in its high 16, so this is 300 +
                // 250·65536. 0x0205 is the Win32 right-button-up message, and the handler receives
                // it as a background context click at 300,250.
                var where = (IntPtr)(300 | (250 << 16));
                Message up = Message.Create(control.Handle, 0x0205, IntPtr.Zero, where);
                control.WindowTarget.OnMessage(ref up);
                control.Raise("DoDrawTable");
                Assert.Equal(new[] { 300, 250 }, new[] { x, y });
                Assert.Equal(1, tables);
            }
        }
    }
}
