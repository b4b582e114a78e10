using System;
using System.Drawing;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace 压力表
{
	/// <summary>
	/// Pressure gauge control  The control displays the given pressure
	/// </summary>
	public partial class Pressure : System.Windows.Forms.UserControl
	{
		//Event handler
		private alertHandler alertHandlers;

		/// <summary>
		/// Required designer variables
		/// </summary>
		private System.Windows.Forms.PictureBox pictureBox1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.ComponentModel.Container components = null;

		// Store the current pressure
		private float p_press;
		// Store the full-scale value
		private float p_Max;

		/// <summary>
		/// Delegate for the dangerous pressure event
		/// </summary>
		public delegate void alertHandler();

		/// <summary>
		/// Event that occurs when the pressure exceeds about 5/6 of the maximum value
		/// </summary>
		public event alertHandler alert
		{
			// Synchronized locks on this instance while handlers are added or removed.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				alertHandlers += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				alertHandlers -= value;
			}
		}

		/// <summary>
		/// Set the pressure of the current pressure gauge, clamped between 0 and the maximum.
		/// If the pressure exceeds about 5/6 of the maximum, the alert event occurs.
		/// </summary>
		public float press
		{
			get
			{
				// Clamp again on read, because Max may have been lowered after the last set.
				if(p_press>Max)
					p_press=Max;
				else if(p_press<0)
					p_press=0;
				return p_press;
			}
			set
			{
				if(value>Max)
					value=Max;
				else if(value<0)
					value=0;
				p_press=value;
				// 0.8333 is about 5/6, so with Max 100 the alert fires above 83.33. It fires on
				// every set above that value, not only when the reading first crosses it.
				if(p_press>(0.8333*Max))
					if(alertHandlers!=null)
						alertHandlers();
				label2.Text=Max.ToString();
				draw();
			}
		}

		/// <summary>
		/// Set the full-scale value of the gauge
		/// </summary>
		public float Max
		{
			get
			{
				return p_Max;
			}
			set
			{
				p_Max=value;
			}
		}
		/// <summary>
		/// Calculates the pointer direction and draws the pointer on the dial
		/// </summary>
		private void draw()
		{
			float Xcenter=pictureBox1.Width/2;
			float Ycenter=pictureBox1.Height/2;
			float x,y;
			// The radius is half the width, so the needle reaches the left and right edges.
			float R=Xcenter;
			// Zero pressure gives an angle of -π, so the needle points left. Full scale gives -2π,
			// so it points right. At half scale (50 of 100) the angle is -1.5π and the sine is 1,
			// so the needle points straight down, because screen y grows downward.
			x=(float)(Xcenter+R*Math.Cos(-Math.PI/Max*press-Math.PI));
			y=(float)(Ycenter+R*Math.Sin(-Math.PI/Max*press-Math.PI));
			Graphics g=pictureBox1.CreateGraphics();
			// The whole box is cleared, so only the needle is shown.
			g.Clear(SystemColors.Control);
			Pen p = new Pen(Color.Black);
			p.StartCap=System.Drawing.Drawing2D.LineCap.SquareAnchor;
			//Draw a line
			g.DrawLine(p,Xcenter,Ycenter,x,y);
		}


		/// <summary>
		/// Constructor
		/// </summary>
		public Pressure()
		{
			//Required when designing the Windows form
			InitializeComponent();
			// Required after InitializeComponent() call
			Max=100;//Default full scale 100
			// This must run after Max is set, so that the clamp uses 100.
			press=0;//Defaults to 0
            label1.Text="0";            
			label2.Text=Max.ToString();
		
		}

		/// <summary>
		/// Cleans up all resources in use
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


		private void pictureBox1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			Pen p = new Pen(Color.Black);
			p.StartCap=System.Drawing.Drawing2D.LineCap.SquareAnchor;
			// Draws the pointer from the center of the dial at the zero position
			float Xcenter=pictureBox1.Width/2;
			float Ycenter=pictureBox1.Height/2;
			float x,y;
			float R=Xcenter;
			// The zero position is cos(-π) = -1, which puts the point at the left edge on the
			// center line.
			x=(float)(Xcenter+R*Math.Cos(-Math.PI));
			y=(float)(Ycenter+R*Math.Sin(-Math.PI));
			e.Graphics.DrawLine(p,Xcenter,Ycenter,x,y);

		}
	}
	
}
