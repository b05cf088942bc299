using System.Drawing;
using System.Windows.Forms;
using Xunit;

namespace Controls.Tests
{
    public class WrapperTests
    {
        // Reports a press as the host does when the user clicks the control.
        private class PressableBoolean : AxBelbeLia.AxDBoolean
        {
            public void Press(int x, int y)
            {
                OnMouseDown(new MouseEventArgs(MouseButtons.Left, 1, x, y, 0));
                OnMouseUp(new MouseEventArgs(MouseButtons.Left, 1, x, y, 0));
            }
        }

        [Fact]
        public void PropertiesSetThroughTheWrappersReadBack()
        {
            var b = new AxBelbeLia.AxDBoolean();
            b.TopColor = Color.Orange;
            b.SetState(3, -1);
            var g = new AxDBGRAPHLib.AxDXYGraph();
            g.YAxis.Maximum = 12.5;
            Assert.Equal(Color.Orange.ToArgb(), b.TopColor.ToArgb());
            Assert.Equal(1, b.GetState(3));
            Assert.Equal(12.5, g.YAxis.Maximum);
        }

        [Fact]
        public void AClickOnACellReachesButtonClickWithItsIndexAndState()
        {
            var b = new PressableBoolean { Size = new Size(200, 40) };
            b.SetState(0, 1);
            b.SetState(4, 0);
            AxBelbeLia._DDBooleanEvents_ButtonClickEvent got = null;
            b.ButtonClick += (s, e) => got = e;
            b.Press(100, 20);
            Assert.Equal(2, got.buttonNo);
            Assert.Equal(1, got.state);
            Assert.Equal(1, b.GetState(2));
            Assert.Equal(0, b.GetState(0));
        }

        [Fact]
        public void AClickOnALampChangesNothing()
        {
            var b = new PressableBoolean { Size = new Size(40, 40) };
            b.ControlMode = BelbeLia.enumCtrlMode.dbIndicator;
            bool clicked = false;
            b.ButtonClick += (s, e) => clicked = true;
            b.Press(20, 20);
            Assert.False(clicked);
            Assert.Equal(0, b.GetState(0));
        }

        [Fact]
        public void ClearPlotsEmptiesTheGraph()
        {
            var g = new AxDBGRAPHLib.AxDXYGraph { Size = new Size(100, 100) };
            g.XAxis.Minimum = 0; g.XAxis.Maximum = 10;
            g.YAxis.Minimum = 0; g.YAxis.Maximum = 10;
            object xy = new double[] { 0, 0, 10, 10 };
            g.PlotXY(ref xy, 0);
            Assert.True(Lit(g));
            g.ClearPlots();
            Assert.False(Lit(g));
        }

        // Whether any pixel of the plot area is not black.
        private static bool Lit(Control c)
        {
            using (var bmp = new Bitmap(c.Width, c.Height))
            {
                c.DrawToBitmap(bmp, new Rectangle(0, 0, c.Width, c.Height));
                for (int x = 10; x < c.Width - 10; x++)
                    for (int y = 10; y < c.Height - 10; y++)
                        if (bmp.GetPixel(x, y).ToArgb() != Color.Black.ToArgb()) return true;
                return false;
            }
        }
    }
}
