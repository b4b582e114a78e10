using System;
using System.Drawing;
using System.Windows.Forms;

namespace clickRect
{
	/// <summary>
	/// Form1 の概要の説明です。
	/// </summary>
	public partial class Form1 : System.Windows.Forms.Form
	{
		public static void Main()
		{
			Form frm = new Form1();
			Application.Run( frm );
		}

		/// <summary>
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.Container components = null;

		// The triangle that Form1_Paint clips "Big Apple" to and Form1_MouseDown tests clicks against
		private static readonly Point[] triangle={new Point(200,20),new Point(20,400),new Point(380,400)};

		public Form1()
		{
			MouseDown += new MouseEventHandler(Form1_MouseDown);
			Paint += new PaintEventHandler(Form1_Paint);
			// Handlers are attached before InitializeComponent runs; setting ClientSize there does
			// not raise Load or Paint, so the order makes no difference here.
			Load +=new EventHandler(Form1_Load);

			//
			// Windows フォーム デザイナ サポートに必要です。
			//
			InitializeComponent();
		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only the components container is released here, and only on an explicit dispose; the
			// base class then releases the window itself.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows フォーム デザイナで生成されたコード 
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を 
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(248, 221);
			this.Name = "Form1";
			this.Text = "Form1";
		
		}
		#endregion

		private void Form1_Load(object sender, System.EventArgs e)
		{
		}
		/// <summary>
		/// Reports a click inside the triangle that Form1_Paint clips "Big Apple" to; a click
		/// outside it is ignored.
		/// </summary>
		private void Form1_MouseDown(object sender, MouseEventArgs e)
		{
			System.Drawing.Drawing2D.GraphicsPath path=new System.Drawing.Drawing2D.GraphicsPath();
			path.AddPolygon(triangle);
			if(path.IsVisible(e.X,e.Y))
				MessageBox.Show("Big Apple ("+e.X+", "+e.Y+")");
		}
		private void Form1_Paint(object sender, PaintEventArgs e)
		{
			Graphics g=e.Graphics;
			//create a new Graphics Path.
			System.Drawing.Drawing2D.GraphicsPath path=new System.Drawing.Drawing2D.GraphicsPath();
			//define the triangle shape
			path.AddPolygon(triangle);
			//convert the path into a region suitable for clipping area.
			Region region=new Region(path);

			//Create clipping region for drawing.
			g.Clip=region;
			// Five rows are drawn, at y = 0, 30, 60, 90 and 120; the clip trims each row to the
			// triangle, so rows near its apex show only a narrow slice of text.
			Font font=new Font("宋体",30);
			for(int a=0;a<=120;a=a+30)
				g.DrawString("Big Apple",font,Brushes.Blue,50,a);
			//In effect only "Big Apple" will be drawed.
			font.Dispose();
			region.Dispose();
			path.Dispose();
		}
	}
}
