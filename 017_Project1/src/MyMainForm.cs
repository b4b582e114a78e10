/*
 * Builds and runs a Windows Forms window. The constructor first calls InitializeComponent for two
 * text boxes and a button, then adds a label and a third text box. Only the Button1 setter does
 * more than assign, moving the Click handler to the new button. A click stores the two boxes'
 * joined text in an Employee and shows it.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using System.Runtime.CompilerServices;

namespace Project1
{
	partial class MyMainForm : System.Windows.Forms.Form
	{
		private Label lb1
		{
			get
			{
				return _lb1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lb1 != null)
				{
				}
				_lb1 = value;
				if (_lb1 != null)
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
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Unhooks the old button first, so a replaced button no longer raises
				// Button1_Click.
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

		private TextBox txtbox
		{
			get
			{
				return _txtbox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_txtbox != null)
				{
				}
				_txtbox = value;
				if (_txtbox != null)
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

		public MyMainForm()
		{
			// Must run first, since it assigns TextBox1, TextBox2 and Button1, which the click
			// handler reads.
			InitializeComponent();

			lb1 = new Label();
			txtbox = new TextBox();

			Text = "MyForm";
			Location = new Point(100, 100);
			// Red 20, green 0, blue 200 with alpha 255 gives a deep blue background.
			BackColor = Color.FromArgb(20, 0, 200);

			lb1.Text = "hello ,World";
			lb1.Location = new Point(30, 30);
			lb1.Font = new Font("黑体", 12F, FontStyle.Bold | FontStyle.Italic);
			lb1.Size = new Size(150, 30);
			txtbox.Text = "";
			txtbox.Location = new Point(100, 90);
			// The Point's X becomes the width (70) and its Y the height (20).
			txtbox.Size = new Size(new Point(70, 20));

			Controls.Add(lb1);
			Controls.Add(txtbox);
		}

		/// <summary>
		/// Windows Forms needs its UI thread in a single-threaded apartment.
		/// </summary>
		[STAThread()]
		public static void Main()
		{
			var myForm = new MyMainForm();
			Application.Run(myForm);
		}
		private System.Windows.Forms.TextBox _txtbox;

		private System.Windows.Forms.Label _lb1;
		private System.Windows.Forms.TextBox _TextBox1;

		private System.Windows.Forms.Button _Button1;

		private System.Windows.Forms.TextBox _TextBox2;

		private bool loop;

		/// <summary>
		/// Stores the surname in TextBox1 and the given name in TextBox2 through Employee's
		/// indexer, then shows the name that the indexer gives back.
		/// </summary>
		private void Button1_Click(object sender, EventArgs e)
		{
			Employee employee = new Employee();
			// The indexer ignores both keys, so "ab" and "cd" just store "abcd".
			employee[TextBox1.Text, TextBox2.Text] = TextBox1.Text + TextBox2.Text;
			MessageBox.Show(employee[TextBox1.Text, TextBox2.Text]);
		}

		private void InitializeComponent()
		{
			TextBox1 = new TextBox();
			TextBox2 = new TextBox();
			Button1 = new Button();
			SuspendLayout();
			// TextBox1
			TextBox1.Location = new Point(72, 16);
			TextBox1.Name = "TextBox1";
			TextBox1.Size = new Size(56, 21);
			TextBox1.TabIndex = 0;
			TextBox1.Text = "TextBox1";
			// TextBox2
			TextBox2.Location = new Point(208, 16);
			TextBox2.Name = "TextBox2";
			TextBox2.Size = new Size(56, 21);
			TextBox2.TabIndex = 1;
			TextBox2.Text = "TextBox2";
			// Button1
			Button1.Location = new Point(168, 192);
			Button1.Name = "Button1";
			Button1.TabIndex = 2;
			Button1.Text = "Button1";
			// MyMainForm
			AutoScaleBaseSize = new Size(6, 14);
			ClientSize = new Size(336, 273);
			Controls.AddRange(new Control[] { Button1, TextBox2, TextBox1 });
			Name = "MyMainForm";
			ResumeLayout(false);
		}
	}

}
