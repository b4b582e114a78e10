/*
 * Entry point plus a window that shows a picture through a polygon clip. On every Paint it loads
 * "ascent.jpg" from the application's startup folder, builds a five-point polygon, sets it as the
 * Graphics clip and draws the image at the origin, so only the part inside the polygon appears.
 */
namespace 画刷使用
{
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	
	public partial class Form2 : System.Windows.Forms.Form
	{
		
		public static void Main()
		{
			Application.Run(new Form2());
		}
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form2()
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
			this.ClientSize = new System.Drawing.Size(384, 237);
			this.Name = "Form2";
			this.Text = "图片裁剪技术";
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.Form2_Paint);
			
		}
		#endregion
		
		private void Form2_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			Bitmap bitmap = new Bitmap(System.IO.Path.Combine(Application.StartupPath, "ascent.jpg"));
			// Read in order, the points trace a rectangle from (20,20) to (380,200) whose right
			// edge is replaced by a notch reaching in to (200,100).
			Point[] points = new Point[]{new Point(380, 20), new Point(20, 20), new Point(20, 200), new Point(380, 200), new Point(200, 100)};
			System.Drawing.Drawing2D.GraphicsPath path = new System.Drawing.Drawing2D.GraphicsPath();
			path.AddPolygon(points);
			Region region = new Region(path);
			e.Graphics.Clip = region;
			// Drawing at the origin at full size, any part of the image outside the clipped
			// polygon is not shown.
			e.Graphics.DrawImage(bitmap, new Point(0, 0));
			// Region, path and bitmap are created on each paint and disposed after drawing.
			region.Dispose();
			path.Dispose();
			bitmap.Dispose();
		}
	}
}
