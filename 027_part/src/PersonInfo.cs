/*
 * A Windows Forms user control with four labelled text boxes and a button inside a group box that
 * fills the control. The constructor lays everything out through InitializeComponent. Assigning
 * Button1 there also hooks its Click to Button1_Click. Each click joins the four texts into one
 * string in outstr, clears the boxes, then raises submit, so subscribers read outstr only after it
 * holds the new value.
 */
using Microsoft.VisualBasic;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace 个人信息
{
	public class PersonInfo : UserControl
	{
		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		
		public delegate void submitEventHandler();

		/// <summary>
		/// Backing delegate for submit; it stays null until a handler is added.
		/// </summary>
		private submitEventHandler submitEvent;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("TextBox4")]
		private TextBox _TextBox4;

		[AccessedThroughProperty("TextBox1")]
		private TextBox _TextBox1;

		
		[AccessedThroughProperty("TextBox3")]
		private TextBox _TextBox3;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Button1")]
		private Button _Button1;

		[AccessedThroughProperty("TextBox2")]
		private TextBox _TextBox2;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		private IContainer components;

		/// <summary>
		/// Holds the most recent submitted summary; it is null until the first click.
		/// </summary>
		public string outstr;
		internal virtual GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_GroupBox1 != null)
				{
				}
				_GroupBox1 = value;
				if (_GroupBox1 != null)
				{
				}
			}
		}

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

		internal virtual TextBox TextBox1
		{
			get
			{
				return _TextBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_TextBox1 != null)
				{
				}
				_TextBox1 = value;
				if (_TextBox1 != null)
				{
				}
			}
		}

		internal virtual Button Button1
		{
			get
			{
				return _Button1;
			}
			// Unhooks Click from the outgoing button before swapping, so a replaced button no
			// longer runs Button1_Click.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button1 != null)
				{
					_Button1.Click -= Button1_Click;
				}
				_Button1 = value;
				if (_Button1 != null)
				{
					_Button1.Click += Button1_Click;
				}
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Label2 != null)
				{
				}
				_Label2 = value;
				if (_Label2 != null)
				{
				}
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Label3 != null)
				{
				}
				_Label3 = value;
				if (_Label3 != null)
				{
				}
			}
		}

		internal virtual TextBox TextBox2
		{
			get
			{
				return _TextBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_TextBox2 != null)
				{
				}
				_TextBox2 = value;
				if (_TextBox2 != null)
				{
				}
			}
		}

		
		internal virtual TextBox TextBox3
		{
			get
			{
				return _TextBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_TextBox3 != null)
				{
				}
				_TextBox3 = value;
				if (_TextBox3 != null)
				{
				}
			}
		}

		
		/// <summary>
		/// Handlers are combined into one multicast delegate, so each subscriber runs once per
		/// click for each time it was added.
		/// </summary>
		public virtual event submitEventHandler submit
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				submitEvent = (submitEventHandler)Delegate.Combine(submitEvent, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				submitEvent = (submitEventHandler)Delegate.Remove(submitEvent, value);
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Label4 != null)
				{
				}
				_Label4 = value;
				if (_Label4 != null)
				{
				}
			}
		}

		internal virtual TextBox TextBox4
		{
			get
			{
				return _TextBox4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_TextBox4 != null)
				{
				}
				_TextBox4 = value;
				if (_TextBox4 != null)
				{
				}
			}
		}

        public PersonInfo()
		{
			InitializeComponent();
        }
        /// <summary>
        /// Disposes the designer container only on an explicit dispose, not from the finalizer
        /// path.
        /// </summary>
        protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Rows sit 32 pixels apart at y = 32, 64, 96 and 128, with labels at x = 16 and boxes at x
		/// = 64. The button at y = 160 spans 248 pixels, nearly the whole row.
		/// </summary>
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.TextBox1 = new System.Windows.Forms.TextBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.TextBox2 = new System.Windows.Forms.TextBox();
			this.TextBox3 = new System.Windows.Forms.TextBox();
			this.TextBox4 = new System.Windows.Forms.TextBox();
			this.Button1 = new System.Windows.Forms.Button();
			this.GroupBox1.SuspendLayout();
			this.SuspendLayout();
			// GroupBox1
			// 
			this.GroupBox1.Controls.AddRange(new System.Windows.Forms.Control[] {
			this.Button1,
			this.TextBox1,
			this.Label1,
			this.Label2,
			this.Label3,
			this.Label4,
			this.TextBox2,
			this.TextBox3,
			this.TextBox4});
			this.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(280, 200);
			this.GroupBox1.TabIndex = 0;
			this.GroupBox1.TabStop = false;
			this.GroupBox1.Text = "个人信息";
			// 
			// Label1
			// 
			this.Label1.Location = new System.Drawing.Point(16, 32);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(48, 24);
			this.Label1.TabIndex = 0;
			this.Label1.Text = "姓名";
			// 
			// TextBox1
			// 
			this.TextBox1.Location = new System.Drawing.Point(64, 32);
			this.TextBox1.Name = "TextBox1";
			this.TextBox1.Size = new System.Drawing.Size(200, 25);
			this.TextBox1.TabIndex = 1;
			this.TextBox1.Text = "";
			// 
			// Label2
			// 
			this.Label2.Location = new System.Drawing.Point(16, 64);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(48, 24);
			this.Label2.TabIndex = 0;
			this.Label2.Text = "性别";
			// 
			// Label3
			// 
			this.Label3.Location = new System.Drawing.Point(16, 96);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(48, 24);
			this.Label3.TabIndex = 0;
			this.Label3.Text = "年龄";
			// 
			// Label4
			// 
			this.Label4.Location = new System.Drawing.Point(16, 128);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(48, 24);
			this.Label4.TabIndex = 0;
			this.Label4.Text = "职业";
			// 
			// TextBox2
			// 
			this.TextBox2.Location = new System.Drawing.Point(64, 64);
			this.TextBox2.Name = "TextBox2";
			this.TextBox2.Size = new System.Drawing.Size(200, 25);
			this.TextBox2.TabIndex = 1;
			this.TextBox2.Text = "";
			// 
			// TextBox3
			// 
			this.TextBox3.Location = new System.Drawing.Point(64, 96);
			this.TextBox3.Name = "TextBox3";
			this.TextBox3.Size = new System.Drawing.Size(200, 25);
			this.TextBox3.TabIndex = 1;
			this.TextBox3.Text = "";
			// 
			// TextBox4
			// 
			this.TextBox4.Location = new System.Drawing.Point(64, 128);
			this.TextBox4.Name = "TextBox4";
			this.TextBox4.Size = new System.Drawing.Size(200, 25);
			this.TextBox4.TabIndex = 1;
			this.TextBox4.Text = "";
			// 
			// Button1
			// 
			this.Button1.Location = new System.Drawing.Point(16, 160);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(248, 32);
			this.Button1.TabIndex = 2;
			this.Button1.Text = "提        交";
			// 
			// PersonInfo
			// 
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
			this.GroupBox1});
			this.Name = "PersonInfo";
			this.Size = new System.Drawing.Size(280, 200);
			this.GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		private void Button1_Click(object sender, EventArgs e)
		{
			// For boxes holding A, B, C and D, the result is each field label followed by its
			// text, joined by commas. Empty boxes still yield their labels, and commas typed into
			// a box are not escaped.
			outstr = "姓名：" + TextBox1.Text + "," + "性别：" + TextBox2.Text + "," + "年龄：" + TextBox3.Text + "," + "职业：" + TextBox4.Text;
			TextBox1.Text = "";
			TextBox2.Text = "";
			TextBox3.Text = "";
			TextBox4.Text = "";
			// Skips raising the event when nothing is subscribed, which avoids a null call.
			if (submitEvent != null)
			{
				submitEvent();
			}
		}
	}
}
