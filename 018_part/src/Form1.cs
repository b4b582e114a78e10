/*
 * Fades the window in from fully transparent when it loads, stepping a counter on a timer, and
 * lets a slider set the opacity by hand. The counter temp and the direction flag are shared by the
 * tick handler and the closing handler. When flag is false, ticks raise the opacity; when it is
 * true, they lower it. Closing asks for confirmation first, and declining stops the timer and
 * restores full opacity with the state left as at the end of a fade-in.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace 透明窗体
{
	public class Form1 : System.Windows.Forms.Form
	{
		public Form1() : base()
		{
			Closing += Form1_Closing;
			Load += Form1_Load;

			//此调用是 Windows 窗体设计器所必需的。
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

		//Windows 窗体设计器需要此过程。
		private System.ComponentModel.IContainer components;
		private Timer _Timer1;

		internal virtual Timer Timer1
		{
			get
			{
				return _Timer1;
			}
			// The synchronized setter moves the Tick handler from the old timer to the new one, so
			// only the current timer drives Timer1_Tick.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Timer1 != null)
				{
					_Timer1.Tick -= Timer1_Tick;
				}
				_Timer1 = value;
				if (_Timer1 != null)
				{
					_Timer1.Tick += Timer1_Tick;
				}
			}
		}

		private TrackBar _TrackBar1;

		internal virtual TrackBar TrackBar1
		{
			get
			{
				return _TrackBar1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_TrackBar1 != null)
				{
					_TrackBar1.Scroll -= TrackBar1_Scroll;
				}
				_TrackBar1 = value;
				if (_TrackBar1 != null)
				{
					_TrackBar1.Scroll += TrackBar1_Scroll;
				}
			}
		}

		private Label _Label1;

		internal virtual Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Label1 != null)
				{
				}
				_Label1 = value;
				if (_Label1 != null)
				{
				}
			}
		}

		//注意: 以下过程是 Windows 窗体设计器所必需的
		//可以使用 Windows 窗体设计器修改此过程。
		//不要使用代码编辑器修改它。
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			Label1 = new Label();
			TrackBar1 = new TrackBar();
			Timer1 = new Timer(components);
			((System.ComponentModel.ISupportInitialize)TrackBar1).BeginInit();
			SuspendLayout();
			//Label1
			Label1.BorderStyle = BorderStyle.FixedSingle;
			Label1.Location = new Point(24, 16);
			Label1.Name = "Label1";
			Label1.Size = new Size(152, 24);
			Label1.TabIndex = 0;
			Label1.Text = "窗体透明度:";
			//TrackBar1
			TrackBar1.Location = new Point(32, 64);
			TrackBar1.Maximum = 100;
			TrackBar1.Name = "TrackBar1";
			TrackBar1.RightToLeft = RightToLeft.No;
			TrackBar1.Size = new Size(304, 42);
			TrackBar1.TabIndex = 1;
			TrackBar1.TickFrequency = 10;
			TrackBar1.TickStyle = TickStyle.TopLeft;
			TrackBar1.Value = 100;
			//Timer1
			Timer1.Interval = 20;
			//Form1
			AutoScaleBaseSize = new Size(6, 14);
			ClientSize = new Size(368, 141);
			Controls.AddRange(new Control[] {
				TrackBar1,
				Label1
			});
			Name = "Form1";
			Opacity = 0;
			Text = "Form1";
			((System.ComponentModel.ISupportInitialize)TrackBar1).EndInit();
			ResumeLayout(false);

		}

		[STAThread()]
		public static void Main()
		{
			Application.Run(new Form1());
		}

		/// <summary>
		/// Opacity as a whole percentage from 0 to 100, changed by one on each tick.
		/// </summary>
		private int temp;

		private bool flag;
		private void TrackBar1_Scroll(object sender, EventArgs e)
		{
			// The slider ends a fade still running, so no later tick undoes the chosen opacity.
			Timer1.Enabled = false;
			// The slider range of 0 to 100 maps to opacity 0.0 to 1.0, so a value of 45 gives
			// 0.45.
			Opacity = Convert.ToDouble(TrackBar1.Value) / 100;
			Label1.Text = "窗体透明度：" + Conversions.ToString(Opacity * 100) + "%";
		}

		private void Timer1_Tick(object sender, EventArgs e)
		{

			if (flag == false)
			{
				// Starting from 0, it takes 100 ticks of 20 ms, about two seconds, for temp to
				// reach 100 and opacity to reach 1, which ends the fade-in.
				temp = checked(temp + 1);
				Opacity = Convert.ToDouble(temp) / 100;
				if (Opacity >= 1)
				{
					Timer1.Enabled = false;
					flag = true;
				}
			}
			else
			{
				temp = checked(temp - 1);
				Opacity = Convert.ToDouble(temp) / 100;
				if (Opacity <= 0)
				{
					Timer1.Enabled = false;
					flag = false;
				}
			}

		}
		private void Form1_Load(object sender, EventArgs e)
		{
			Timer1.Enabled = true;
		}

		private void Form1_Closing(object sender, CancelEventArgs e)
		{
			Timer1.Enabled = true;
			if (Interaction.MsgBox("真的关闭窗体？", MsgBoxStyle.OkCancel) == MsgBoxResult.Ok)
			{
				e.Cancel = false;
			}
			else
			{
				Timer1.Enabled = false;
				Opacity = 1;
				// Keeping temp in step with the restored opacity means a later tick counts down
				// from 100.
				temp = 100;
				flag = true;
				e.Cancel = true;
			}
		}
	}
}
