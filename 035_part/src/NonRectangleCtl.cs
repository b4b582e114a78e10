/*
 * A user control whose visible and clickable area is a four-cornered polygon scaled to its current
 * size. The polygon is rebuilt as the control's Region on every resize and painted solid blue.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace 非矩形控件
{
    public partial class NonRectangleCtl : System.Windows.Forms.UserControl
    {
        public NonRectangleCtl()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                if (components != null)
                    components.Dispose();
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds a closed polygon path from four corners proportional to Width and Height, then
        /// wraps it in a Region.
        /// </summary>
        private Region CreateRegion()
        {
            GraphicsPath path;
            Point[] points = new Point[4];
            points[0] = new Point(0, 0);
            points[1] = new Point((int)Math.Round(0.8 * Width), (int)Math.Round(0.2 * Height));
            // Corners are fractions of the current size, e.g. a 140 x 60 control gives (0,0),
            // (112,12), (120,60), (35,50); the figure is closed back to the origin after AddLines.
            points[2] = new Point((int)Math.Round(0.8571428571428571 * Width), Height);
            points[3] = new Point((int)Math.Round(0.25 * Width), (int)Math.Round(0.8333333333333334 * Height));
            path = new GraphicsPath();
            path.AddLines(points);
            path.CloseFigure();
            return new Region(path);
        }

        protected override void OnResize(EventArgs e)
        {
            // Assigning Region clips both painting and mouse hits to the polygon, so the shape
            // must be recomputed whenever the size changes.
            Region = CreateRegion();
            base.OnResize(e);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            // Fills the control's current Region, so everything inside the polygon is painted
            // blue.
            e.Graphics.FillRegion(Brushes.Blue, Region);
        }

        public NonRectangleCtl(int i)
        {
            // Makes a resize invalidate the whole control, so it repaints at the new size.
            ResizeRedraw = true;
        }
    }
}
