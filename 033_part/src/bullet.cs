/*
 * A Windows Forms control that paints one of three fixed signs, chosen by Align. Setting Align
 * stores the value and invalidates the control, so a later paint runs OnPaint, which switches on
 * the stored value to draw a colored box and message.
 */
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace 标示牌
{
    public class bullet : Control
    {
        /// <summary>
        /// Created in InitializeComponent and released by Dispose only when disposing is true.
        /// </summary>
        private System.ComponentModel.IContainer components;

        public bullet()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        [System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
        }

        /// <summary>
        /// Defaults to up, the enum's zero value, so a new control shows the stand-up sign until
        /// Align is set.
        /// </summary>
        private alignment p_Align;

        public alignment Align
        {
            get { return this.p_Align; }
            set
            {
                this.p_Align = value;
                // Requests a repaint so the new sign appears at once instead of on the next
                // unrelated paint.
                base.Invalidate();
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            // A value outside the three named members matches no case, so only base painting
            // happens and no sign is drawn.
            switch (this.Align)
            {
                case alignment.up:
                    {
                        string text = "Please stand up!";
                        System.Drawing.Pen pen = new System.Drawing.Pen(System.Drawing.Color.Blue);
                        pen.Width = 5;
                        // Every case uses the same 200 by 50 box at (10, 10) with text at (30,
                        // 30); with the 5-pixel border centered on the edge, the control needs
                        // about 213 by 63 pixels.
                        e.Graphics.FillRectangle(System.Drawing.Brushes.LightGreen, new Rectangle(10, 10, 200, 50));
                        e.Graphics.DrawRectangle(pen, new Rectangle(10, 10, 200, 50));
                        e.Graphics.DrawString(text, new System.Drawing.Font("Arial", 14, FontStyle.Bold), System.Drawing.Brushes.Blue, 30, 30);
                        break;
                    }
                case alignment.mid:
                    {
                        string text = "No Smoking!";
                        System.Drawing.Pen pen = new System.Drawing.Pen(System.Drawing.Color.Black);
                        pen.Width = 5;
                        e.Graphics.FillRectangle(System.Drawing.Brushes.Gray, new Rectangle(10, 10, 200, 50));
                        e.Graphics.DrawRectangle(pen, new Rectangle(10, 10, 200, 50));
                        e.Graphics.DrawString(text, new System.Drawing.Font("Arial", 14, FontStyle.Bold), System.Drawing.Brushes.Black, 30, 30);
                        break;
                    }
                case alignment.down:
                    {
                        string text = "Please sit down!";
                        System.Drawing.Pen pen = new System.Drawing.Pen(System.Drawing.Color.Red);
                        pen.Width = 5;
                        e.Graphics.FillRectangle(System.Drawing.Brushes.Yellow, new Rectangle(10, 10, 200, 50));
                        e.Graphics.DrawRectangle(pen, new Rectangle(10, 10, 200, 50));
                        e.Graphics.DrawString(text, new System.Drawing.Font("Arial", 14, FontStyle.Bold), System.Drawing.Brushes.Red, 30, 30);
                        break;
                    }
            }
        }
    }
}
