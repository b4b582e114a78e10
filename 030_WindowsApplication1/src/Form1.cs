/*
 * Shows the mouse position and the last left-click position on a window, and moves text between
 * controls by drag-and-drop and through the clipboard. The constructor hooks the form's mouse
 * events and then builds the controls in InitializeComponent. Each control is stored through a
 * property setter, which moves its event handlers from the old control to the new one. Button1 and
 * TextBox1 start drags that carry TextBox1's text, and Button2 and TextBox2 accept those drops.
 * Button3 copies TextBox1's text to the clipboard, and Button4 pastes clipboard text into
 * TextBox2.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace WindowsApplication1
{
	public class Form1 : Form
	{

		/// <summary>
		/// Each backing field is read and written only through its same-named property, so handlers
		/// stay attached to whichever control the field holds.
		/// </summary>
		[AccessedThroughProperty("Button4")]
		private Button _Button4;

		[AccessedThroughProperty("Button3")]
		private Button _Button3;

		[AccessedThroughProperty("TextBox2")]
		private TextBox _TextBox2;

		[AccessedThroughProperty("TextBox1")]
		private TextBox _TextBox1;

		[AccessedThroughProperty("Button2")]
		private Button _Button2;

		[AccessedThroughProperty("Button1")]
		private Button _Button1;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		/// <summary>
		/// Stays null unless something assigns it, and Dispose releases it only when it is set.
		/// </summary>
		private IContainer components;

		/// <summary>
		/// Clipboard and drag-and-drop calls need the UI thread to run in a single-threaded
		/// apartment.
		/// </summary>
		[STAThread]
		public static void Main()
		{
			Application.Run(new Form1());
		}

		internal virtual Button Button4
		{
			get
			{
				return this._Button4;
			}
			// Synchronized locks the form instance, so two threads cannot swap the control and its
			// handlers at the same moment.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				// Detaching from the old control first means a replaced control no longer calls
				// into this form.
				if (this._Button4 != null)
				{
					this._Button4.Click -= new EventHandler(this.Button4_Click);
				}
				this._Button4 = value;
				if (this._Button4 != null)
				{
					this._Button4.Click += new EventHandler(this.Button4_Click);
				}
			}
		}

		/// <summary>
		/// Wires both the press that starts a drag of this box's text and a drop handler.
		/// </summary>
		internal virtual TextBox TextBox1
		{
			get
			{
				return this._TextBox1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._TextBox1 != null)
				{
					this._TextBox1.MouseDown -= new MouseEventHandler(this.TextBox1_MouseDown);
					this._TextBox1.DragDrop -= new DragEventHandler(this.TextBox1_DragDrop);
				}
				this._TextBox1 = value;
				if (this._TextBox1 != null)
				{
					this._TextBox1.MouseDown += new MouseEventHandler(this.TextBox1_MouseDown);
					this._TextBox1.DragDrop += new DragEventHandler(this.TextBox1_DragDrop);
				}
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return this._Label1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual Button Button3
		{
			get
			{
				return this._Button3;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Button3 != null)
				{
					this._Button3.Click -= new EventHandler(this.Button3_Click);
				}
				this._Button3 = value;
				if (this._Button3 != null)
				{
					this._Button3.Click += new EventHandler(this.Button3_Click);
				}
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return this._Label2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		/// <summary>
		/// Wires the drop handlers that let this box receive dragged text, plus a text-change
		/// handler.
		/// </summary>
		internal virtual TextBox TextBox2
		{
			get
			{
				return this._TextBox2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._TextBox2 != null)
				{
					this._TextBox2.TextChanged -= new EventHandler(this.TextBox2_TextChanged);
					this._TextBox2.DragDrop -= new DragEventHandler(this.TextBox2_DragDrop);
					this._TextBox2.DragEnter -= new DragEventHandler(this.TextBox2_DragEnter);
				}
				this._TextBox2 = value;
				if (this._TextBox2 != null)
				{
					this._TextBox2.TextChanged += new EventHandler(this.TextBox2_TextChanged);
					this._TextBox2.DragDrop += new DragEventHandler(this.TextBox2_DragDrop);
					this._TextBox2.DragEnter += new DragEventHandler(this.TextBox2_DragEnter);
				}
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return this._Label3;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}

		internal virtual Button Button2
		{
			get
			{
				return this._Button2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				// Button2 accepts drops only, so only the drag handlers move with it.
				if (this._Button2 != null)
				{
					this._Button2.DragDrop -= new DragEventHandler(this.Button2_DragDrop);
					this._Button2.DragEnter -= new DragEventHandler(this.Button2_DragEnter);
				}
				this._Button2 = value;
				if (this._Button2 != null)
				{
					this._Button2.DragDrop += new DragEventHandler(this.Button2_DragDrop);
					this._Button2.DragEnter += new DragEventHandler(this.Button2_DragEnter);
				}
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return this._Label4;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label4 = value;
			}
		}

		internal virtual Button Button1
		{
			get
			{
				return this._Button1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Button1 != null)
				{
					this._Button1.MouseDown -= new MouseEventHandler(this.Button1_MouseDown);
					this._Button1.Click -= new EventHandler(this.Button1_Click);
				}
				this._Button1 = value;
				if (this._Button1 != null)
				{
					this._Button1.MouseDown += new MouseEventHandler(this.Button1_MouseDown);
					this._Button1.Click += new EventHandler(this.Button1_Click);
				}
			}
		}

		/// <summary>
		/// The form's own mouse handlers are attached here, while InitializeComponent attaches the
		/// child controls' handlers through the property setters.
		/// </summary>
		public Form1()
		{
			base.MouseMove += new MouseEventHandler(this.Form1_MouseMove);
			base.Click += new EventHandler(this.Form1_Click);
			base.MouseDown += new MouseEventHandler(this.Form1_MouseDown);
			this.InitializeComponent();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Layout is suspended while controls are created and placed, then resumed once. AllowDrop
		/// is set only on Button2 and TextBox2, so only they act as drop targets.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.Label4 = new Label();
			this.Button1 = new Button();
			this.Button2 = new Button();
			this.TextBox1 = new TextBox();
			this.TextBox2 = new TextBox();
			this.Button3 = new Button();
			this.Button4 = new Button();
			this.SuspendLayout();
			this.Label1.Location = new Point(24, 24);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(96, 16);
			this.Label1.TabIndex = 0;
			this.Label1.Text = "鼠标当前位置：";
			this.Label2.Location = new Point(112, 24);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(128, 24);
			this.Label2.TabIndex = 1;
			this.Label2.Text = "Label2";
			this.Label3.Location = new Point(24, 72);
			this.Label3.Name = "Label3";
			this.Label3.TabIndex = 2;
			this.Label3.Text = "鼠标点击位置：";
			this.Label4.Location = new Point(112, 72);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(128, 23);
			this.Label4.TabIndex = 3;
			this.Label4.Text = "Label4";
			this.Button1.Location = new Point(32, 120);
			this.Button1.Name = "Button1";
			this.Button1.Size = new Size(96, 24);
			this.Button1.TabIndex = 4;
			this.Button1.Text = "Button1";
			this.Button2.AllowDrop = true;
			this.Button2.Location = new Point(184, 120);
			this.Button2.Name = "Button2";
			this.Button2.TabIndex = 5;
			this.Button2.Text = "Button2";
			this.TextBox1.Location = new Point(48, 176);
			this.TextBox1.Name = "TextBox1";
			this.TextBox1.TabIndex = 6;
			this.TextBox1.Text = "TextBox1";
			this.TextBox2.AllowDrop = true;
			this.TextBox2.Location = new Point(184, 176);
			this.TextBox2.Name = "TextBox2";
			this.TextBox2.TabIndex = 7;
			this.TextBox2.Text = "TextBox2";
			this.Button3.Location = new Point(48, 216);
			this.Button3.Name = "Button3";
			this.Button3.Size = new Size(96, 24);
			this.Button3.TabIndex = 8;
			this.Button3.Text = "set";
			this.Button4.Location = new Point(192, 216);
			this.Button4.Name = "Button4";
			this.Button4.Size = new Size(96, 24);
			this.Button4.TabIndex = 9;
			this.Button4.Text = "put";
			base.AutoScaleBaseSize = new Size(6, 14);
			base.ClientSize = new Size(440, 277);
			this.Controls.AddRange(new Control[]
			{
				this.Button4,
				this.Button3,
				this.TextBox2,
				this.TextBox1,
				this.Button2,
				this.Button1,
				this.Label4,
				this.Label3,
				this.Label2,
				this.Label1
			});
			this.Name = "Form1";
			this.Text = "Form1";
			this.ResumeLayout(false);
		}

		/// <summary>
		/// Coordinates are relative to the form's client area, for example "30, 45". The form only
		/// sees movement over areas not covered by a child control.
		/// </summary>
		private void Form1_MouseMove(object sender, MouseEventArgs e)
		{
			int x = e.X;
			int y = e.Y;
			this.Label2.Text = Conversions.ToString(x) + ", " + Conversions.ToString(y);
		}

		private void Form1_Click(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// A left press at (30, 45) shows "30, 45" in Label4. A right press shows a message box,
		/// and other buttons do nothing.
		/// </summary>
		private void Form1_MouseDown(object sender, MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Left)
			{
				int x = e.X;
				int y = e.Y;
				this.Label4.Text = Conversions.ToString(x) + ", " + Conversions.ToString(y);
				return;
			}
			if (e.Button == MouseButtons.Right)
			{
				Interaction.MsgBox("你现在单击了鼠标右键", MsgBoxStyle.OkOnly, null);
			}
		}

		private void Button1_Click(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Any mouse button starts the drag, and the payload is TextBox1's current text rather than
		/// the button's caption.
		/// </summary>
		private void Button1_MouseDown(object sender, MouseEventArgs e)
		{
			this.Button1.DoDragDrop(this.TextBox1.Text, DragDropEffects.Copy | DragDropEffects.Move);
		}

		/// <summary>
		/// Text data is offered as Copy even though the source also allows Move, so the source text
		/// is left in place. Anything else gets None, and the drop is refused.
		/// </summary>
		private void Button2_DragEnter(object sender, DragEventArgs e)
		{
			if (e.Data.GetDataPresent(DataFormats.Text))
			{
				e.Effect = DragDropEffects.Copy;
				return;
			}
			e.Effect = DragDropEffects.None;
		}

		/// <summary>
		/// Runs only after DragEnter accepted text, so the text format is present here.
		/// </summary>
		private void Button2_DragDrop(object sender, DragEventArgs e)
		{
			this.Button2.Text = e.Data.GetData(DataFormats.Text).ToString();
		}

		private void TextBox1_DragDrop(object sender, DragEventArgs e)
		{
		}

		/// <summary>
		/// Every press in the box starts a drag of its whole text, not just the selected part.
		/// </summary>
		private void TextBox1_MouseDown(object sender, MouseEventArgs e)
		{
			this.TextBox1.DoDragDrop(this.TextBox1.Text, DragDropEffects.Copy | DragDropEffects.Move);
		}

		/// <summary>
		/// Follows the same accept-text-as-Copy rule as Button2.
		/// </summary>
		private void TextBox2_DragEnter(object sender, DragEventArgs e)
		{
			if (e.Data.GetDataPresent(DataFormats.Text))
			{
				e.Effect = DragDropEffects.Copy;
				return;
			}
			e.Effect = DragDropEffects.None;
		}

		private void TextBox2_DragDrop(object sender, DragEventArgs e)
		{
			// Replaces the box's existing text with the dropped text instead of inserting it.
			this.TextBox2.Text = e.Data.GetData(DataFormats.Text).ToString();
		}

		private void TextBox2_TextChanged(object sender, EventArgs e)
		{
		}

		private void Button3_Click(object sender, EventArgs e)
		{
			// Places the text on the clipboard as text data, which Button4 later reads.
			Clipboard.SetDataObject(this.TextBox1.Text);
		}

		private void Button4_Click(object sender, EventArgs e)
		{
			IDataObject dataObject = Clipboard.GetDataObject();
			// Passing true for autoConvert lets data stored in a convertible format still be
			// returned as text.
			this.TextBox2.Text = Conversions.ToString(dataObject.GetData(DataFormats.Text, true));
		}
	}
}
