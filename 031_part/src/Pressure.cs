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
		// Store the low end of the scale
		private float p_Min;
		// Store the alert pressure; NaN until it is set
		private float p_alert = float.NaN;

		/// <summary>
		/// Delegate for the dangerous pressure event
		/// </summary>
		public delegate void alertHandler();

		/// <summary>
		/// Event that occurs when the pressure exceeds alertValue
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
		/// Set the pressure of the current pressure gauge, clamped between minValue and the maximum.
		/// If the pressure exceeds alertValue, the alert event occurs.
		/// </summary>
		public float press
		{
			get
			{
				// Clamp again on read, because Max or minValue may have changed after the last set.
				if(p_press>Max)
					p_press=Max;
				else if(p_press<p_Min)
					p_press=p_Min;
				return p_press;
			}
			set
			{
				if(value>Max)
					value=Max;
				else if(value<p_Min)
					value=p_Min;
				p_press=value;
				// It fires on every set above alertValue, not only when the reading first crosses it.
				if(p_press>AlertAt)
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
		/// The full-scale value, as the host's designer sets it
		/// </summary>
		public short maxValue
		{
			get
			{
				return (short)Max;
			}
			set
			{
				Max=value;
				label2.Text=Max.ToString();
			}
		}

		/// <summary>
		/// The low end of the scale, 0 by default; press is clamped to it
		/// </summary>
		public short minValue
		{
			get
			{
				return (short)p_Min;
			}
			set
			{
				p_Min=value;
				label1.Text=value.ToString();
			}
		}

		/// <summary>
		/// The pressure above which the alert event occurs; while it is not set, about 5/6 of the
		/// maximum (0.8333, so with Max 100 the alert fires above 83.33)
		/// </summary>
		public short alertValue
		{
			get
			{
				return (short)AlertAt;
			}
			set
			{
				p_alert=value;
			}
		}

		// The alert threshold: alertValue once it is set, else about 5/6 of the maximum
		private double AlertAt
		{
			get
			{
				return float.IsNaN(p_alert) ? 0.8333*Max : p_alert;
			}
		}

		// The needle's angle for the current press, which draw() and the dial's Paint share.
		// The low end gives an angle of -π, so the needle points left. Full scale gives -2π,
		// so it points right. At half scale (50 of 0 to 100) the angle is -1.5π and the sine
		// is 1, so the needle points straight down, because screen y grows downward.
		private double NeedleAngle
		{
			get
			{
				return -Math.PI/(Max-p_Min)*(press-p_Min)-Math.PI;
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
			x=(float)(Xcenter+R*Math.Cos(NeedleAngle));
			y=(float)(Ycenter+R*Math.Sin(NeedleAngle));
			Graphics g=pictureBox1.CreateGraphics();
			// The whole box is cleared, so only the needle is shown.
			g.Clear(SystemColors.Control);
			Pen p = new Pen(Color.Black);
			p.StartCap=System.Drawing.Drawing2D.LineCap.SquareAnchor;
			//Draw a line
			g.DrawLine(p,Xcenter,Ycenter,x,y);
			p.Dispose();
			g.Dispose();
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
			// Draws the pointer from the center of the dial at the current pressure
			float Xcenter=pictureBox1.Width/2;
			float Ycenter=pictureBox1.Height/2;
			float x,y;
			float R=Xcenter;
			// The same angle as draw(), so a repaint keeps the needle where press put it.
			x=(float)(Xcenter+R*Math.Cos(NeedleAngle));
			y=(float)(Ycenter+R*Math.Sin(NeedleAngle));
			e.Graphics.DrawLine(p,Xcenter,Ycenter,x,y);
			p.Dispose();

		}
	}
	
}
