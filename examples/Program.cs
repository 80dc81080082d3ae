// Example: hosts AxGarsaRex.AxRENTATODraw on a form, adds a box shape and prints the type and text
// the control gives back; then subscribes a handler through AxUCCSIMPLELib's
// OnContextClickBackground delegate and prints the x and y a right-click on the background gives it.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using AxGarsaRex;
using AxUCCSIMPLELib;

static class Program
{
    [STAThread]
    static void Main()
    {
        using (var form = new Form { Text = "Example", ClientSize = new Size(400, 300) })
        {
            var draw = new AxRENTATODraw();
            ((ISupportInitialize)draw).BeginInit();
            draw.Dock = DockStyle.Fill;
            form.Controls.Add(draw);
            ((ISupportInitialize)draw).EndInit();

            _DUCCSIMPLEEvents_OnContextClickBackgroundEventHandler handler =
                (sender, e) => Console.WriteLine("context click on the background at x={0}, y={1}", e.x, e.y);
            draw.OnContextClickBackground += (sender, e) => handler(sender, new _DUCCSIMPLEEvents_OnContextClickBackgroundEvent(e.x, e.y));

            form.Shown += (sender, e) =>
            {
                int box = draw.AddBoxShape(20, 20, 120, 60, "Hello box");
                Console.WriteLine("shape {0}: type {1}, text \"{2}\"", box, draw.GetShapeType(box), draw.GetCurrentText(box));

                // A right-click at (200, 150), given to the control in the wrapper's place as the
                // window messages the mouse sends.
                Control canvas = form.Controls[0];
                var where = (IntPtr)(200 | (150 << 16));
                Message down = Message.Create(canvas.Handle, 0x0204, (IntPtr)0x0002, where);
                Message up = Message.Create(canvas.Handle, 0x0205, IntPtr.Zero, where);
                canvas.WindowTarget.OnMessage(ref down);
                canvas.WindowTarget.OnMessage(ref up);
                form.Close();
            };
            Application.Run(form);
        }
    }
}
