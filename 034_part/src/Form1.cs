/*
 * A Windows Forms window whose Paint handler draws the words "Sample Text" in vertical layout. The
 * form also holds helper methods that each fill the Paint event's Graphics with a different brush
 * kind: solid, texture, hatch, linear gradient and path gradient. Each helper takes the
 * PaintEventArgs, builds its brushes and draws immediately, and no state is shared between them,
 * so they can be swapped in the handler in any order.
 */
namespace 画刷使用
{
	using System;
	using System.ComponentModel;
	using System.Drawing;
	using System.Windows.Forms;
	
	public partial class Form1 : System.Windows.Forms.Form
	{
		
		
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form1()
		{
			this.InitializeComponent();
		}
		
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		
		#region 画刷使用.exe Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(392, 229);
			this.Name = "Form1";
			this.Text = "画刷使用示例";
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.Form1_Paint);
			
		}
		#endregion
		
		
		
		
		private void Form1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			// The handler forwards to one drawing helper; the other brush helpers take the same
			// argument and can be called here instead.
			this.textDraw(e);
		}
		private void solidbrushDraw(System.Windows.Forms.PaintEventArgs e)
		{
			System.Drawing.SolidBrush solidBrush1 = new System.Drawing.SolidBrush(Color.FromArgb(255, 0, 0, 255));
			e.Graphics.FillRectangle(solidBrush1, new Rectangle(0, 0, 100, 50));
			// Reusing the brush with alpha 128 makes the red half transparent, so where the
			// ellipse (x 50 to 150) overlaps the blue rectangle (x 0 to 100, y 0 to 50) the two
			// colours blend.
			solidBrush1.Color = Color.FromArgb(128, 255, 0, 0);
			e.Graphics.FillEllipse(solidBrush1, new Rectangle(50, 0, 100, 100));
		}
		
		private void textbrushDraw(System.Windows.Forms.PaintEventArgs e)
		{
			TextureBrush textureBrush = new TextureBrush(new Bitmap("D:\\WINDOWS\\winnt256.bmp"));
			// The rotation by 30 degrees and the quarter scale apply to the brush's texture, not
			// to the filled rectangle, so the tiled bitmap appears turned and shrunk.
			textureBrush.RotateTransform(30.0f);
			textureBrush.ScaleTransform(0.25f, 0.25f);
			// TileFlipXY mirrors neighbouring tiles on both axes, so tile edges meet their own
			// reflection.
			textureBrush.WrapMode = System.Drawing.Drawing2D.WrapMode.TileFlipXY;
			e.Graphics.FillRectangle(textureBrush, new Rectangle(new Point(0, 0), this.ClientSize));
		}
		private void HatchbrushDraw(System.Windows.Forms.PaintEventArgs e)
		{
			System.Drawing.Drawing2D.HatchBrush hatchbrush1 = new System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ZigZag, Color.Red, Color.Blue);
			// The halves use the form's outer Width and Height, rounded; a Height of 261 gives
			// 130.5, rounded to 130 for both the top band and the lower band's offset.
			e.Graphics.FillRectangle(hatchbrush1, new Rectangle(0, 0, this.Width, (int)Math.Round(this.Height / 2d)));
			hatchbrush1 = new System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Cross, Color.White, Color.Black);
			e.Graphics.FillRectangle(hatchbrush1, new Rectangle(0, (int)Math.Round(this.Height / 2d), this.Width, (int)Math.Round(this.Height / 2d)));
		}
		private void LinearGradientbrushDraw(System.Windows.Forms.PaintEventArgs e)
		{
			// The gradient runs only from (0,0) to (10,10), so across a wide rectangle it repeats
			// many times; TileFlipXY reverses every other repeat, giving blue to red to blue
			// stripes.
			System.Drawing.Drawing2D.LinearGradientBrush linearGradientBrush = new System.Drawing.Drawing2D.LinearGradientBrush(new Point(0, 0), new Point(10, 10), Color.Blue, Color.Red);
			linearGradientBrush.WrapMode = System.Drawing.Drawing2D.WrapMode.TileFlipXY;
			e.Graphics.FillRectangle(linearGradientBrush, new Rectangle(0, 0, this.Width, (int)Math.Round(this.Height / 2d)));
			Rectangle rectangle = new Rectangle(0, (int)Math.Round(this.Height / 2d), this.Width, (int)Math.Round(this.Height / 2d));
			// Built from the lower rectangle itself, this gradient spans its full width once,
			// yellow at the left edge to sea green at the right.
			linearGradientBrush = new System.Drawing.Drawing2D.LinearGradientBrush(rectangle, Color.Yellow, Color.SeaGreen, System.Drawing.Drawing2D.LinearGradientMode.Horizontal);
			e.Graphics.FillRectangle(linearGradientBrush, new Rectangle(0, (int)Math.Round(this.Height / 2d), this.Width, (int)Math.Round(this.Height / 2d)));
		}

		private void pathgradientbrushDraw(System.Windows.Forms.PaintEventArgs e)
		{
			// The five points pair with the five surround colours below, one colour per boundary
			// point; the fifth point is the default (0,0).
			Point[] point1 = new Point[5] {new Point(0, 0), new Point(30, 20), new Point(90, 20), new Point(60, 0), new Point()};
			Color[] color1 = new Color[]{Color.Black, Color.Yellow, Color.Blue, Color.DeepPink, Color.Empty};
			System.Drawing.Drawing2D.PathGradientBrush pathGradientBrush1 = new System.Drawing.Drawing2D.PathGradientBrush(point1);
			pathGradientBrush1.WrapMode = System.Drawing.Drawing2D.WrapMode.TileFlipXY;
			pathGradientBrush1.SurroundColors = color1;
			e.Graphics.FillRectangle(pathGradientBrush1, new Rectangle(new Point(0, 0), this.ClientSize));
		}

		private void textDraw(System.Windows.Forms.PaintEventArgs e)
		{
			//Declare variables
			string drawText = "Sample Text";
			Font drawFont = new Font("Arial", 16);
			SolidBrush drawBrush = new SolidBrush(Color.Black);
			//Draw text on form
			float x = 150.0f;
			//x coordinate of where text will be drawn
			float y = 50.0f;
			//y coordinate of where text will be drawn
			StringFormat drawFormat = new StringFormat();
			// DirectionVertical lays the characters out top to bottom, starting at (150, 50).
			drawFormat.FormatFlags = StringFormatFlags.DirectionVertical;
			e.Graphics.DrawString(drawText, drawFont, drawBrush, x, y, drawFormat);
			// The font, brush and format are created on every paint, so they are disposed here
			// once the string is drawn.
			drawFont.Dispose();
			drawBrush.Dispose();
			drawFormat.Dispose();
		}
	}
}
