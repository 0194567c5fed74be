/*
 * Checks that Form1 follows the rotary switch. The PACNET stub is pointed at a temporary device
 * file, and RotaryID is written there. The panel is then drawn to a bitmap to find the gray arrow,
 * and messages are pumped by hand so the form's timer and paints can run.
 */
using System;
using System.Drawing;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace GetRotaryID.Tests
{
    public class Form1Tests
    {
        static readonly string DeviceFile = Path.Combine(Path.GetTempPath(), "pac-device-rotary-tests.txt");

        // Whether the arrow covers the point 100 pixels from the dial's center towards digit n.
        static bool PointsAt(Panel panel, int n)
        {
            using (Bitmap picture = new Bitmap(panel.Width, panel.Height))
            {
                panel.DrawToBitmap(picture, new Rectangle(0, 0, panel.Width, panel.Height));
                // Digits are 36 degrees apart, clockwise from the right since screen y grows
                // downward. For n = 7 the angle is 252 degrees, which gives pixel (169, 104) after
                // truncation.
                double angle = 2 * Math.PI / 10 * n;
                Color color = picture.GetPixel((int)(200 + 100 * Math.Cos(angle)), (int)(200 + 100 * Math.Sin(angle)));
                return color.ToArgb() == Color.Gray.ToArgb();
            }
        }

        static void Pump(double seconds)
        {
            for (DateTime until = DateTime.Now.AddSeconds(seconds); DateTime.Now < until; Thread.Sleep(10))
                Application.DoEvents();
        }

        [Fact]
        public void TimerTickRedrawsTheArrowAtTheNewDigit()
        {
            // The stub reads this variable on every call, so all device reads from here on use the
            // temporary file.
            Environment.SetEnvironmentVariable("PACNET_DEVICE", DeviceFile);
            File.WriteAllText(DeviceFile, "RotaryID=0\n");
            using (Form1 form = new Form1())
            {
                form.Show();
                Pump(0.3);
                Panel panel = (Panel)form.Controls.Find("panel1", true)[0];
                int paints = 0;
                panel.Paint += (sender, e) => paints++;
                Assert.True(PointsAt(panel, 0));

                File.WriteAllText(DeviceFile, "RotaryID=7\n");
                // DrawToBitmap in the check above also raises Paint, so the count restarts to
                // measure only paints during the pump.
                paints = 0;
                Pump(1.2);
                Assert.True(paints > 0);
                Assert.True(PointsAt(panel, 7));
                Assert.False(PointsAt(panel, 0));
            }
        }
    }
}
