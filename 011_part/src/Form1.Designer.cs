namespace 筛法求素数
{
	public class Form1 : global::System.Windows.Forms.Form
	{
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
		private global::System.Windows.Forms.Label _Label1;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox2")]
		private global::System.Windows.Forms.TextBox _TextBox2;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
		private global::System.Windows.Forms.Label _Label2;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Button1")]
		private global::System.Windows.Forms.Button _Button1;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
		private global::System.Windows.Forms.Label _Label3;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox2")]
		private global::System.Windows.Forms.GroupBox _GroupBox2;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox1")]
		private global::System.Windows.Forms.GroupBox _GroupBox1;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
		private global::System.Windows.Forms.Label _Label4;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
		private global::System.Windows.Forms.Label _Label5;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Button2")]
		private global::System.Windows.Forms.Button _Button2;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox1")]
		private global::System.Windows.Forms.TextBox _TextBox1;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label6")]
		private global::System.Windows.Forms.Label _Label6;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox3")]
		private global::System.Windows.Forms.TextBox _TextBox3;

		private global::System.ComponentModel.IContainer components;

		internal virtual global::System.Windows.Forms.Label Label1
		{
			get
			{
				return this._Label1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Label1 != null)
				{
				}
				this._Label1 = value;
				if (this._Label1 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button2
		{
			get
			{
				return this._Button2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Button2 != null)
				{
					this._Button2.Click -= new global::System.EventHandler(this.Button2_Click);
				}
				this._Button2 = value;
				if (this._Button2 != null)
				{
					this._Button2.Click += new global::System.EventHandler(this.Button2_Click);
				}
			}
		}

		[global::System.STAThread]
		public static void Main()
		{
			global::System.Windows.Forms.Application.Run(new global::筛法求素数.Form1());
		}

		internal virtual global::System.Windows.Forms.GroupBox GroupBox1
		{
			get
			{
				return this._GroupBox1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._GroupBox1 != null)
				{
				}
				this._GroupBox1 = value;
				if (this._GroupBox1 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label3
		{
			get
			{
				return this._Label3;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Label3 != null)
				{
				}
				this._Label3 = value;
				if (this._Label3 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label6
		{
			get
			{
				return this._Label6;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Label6 != null)
				{
				}
				this._Label6 = value;
				if (this._Label6 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button1
		{
			get
			{
				return this._Button1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Button1 != null)
				{
					this._Button1.Click -= new global::System.EventHandler(this.Button1_Click);
				}
				this._Button1 = value;
				if (this._Button1 != null)
				{
					this._Button1.Click += new global::System.EventHandler(this.Button1_Click);
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label2
		{
			get
			{
				return this._Label2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Label2 != null)
				{
				}
				this._Label2 = value;
				if (this._Label2 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox2
		{
			get
			{
				return this._TextBox2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._TextBox2 != null)
				{
				}
				this._TextBox2 = value;
				if (this._TextBox2 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox3
		{
			get
			{
				return this._TextBox3;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._TextBox3 != null)
				{
				}
				this._TextBox3 = value;
				if (this._TextBox3 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox1
		{
			get
			{
				return this._TextBox1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._TextBox1 != null)
				{
				}
				this._TextBox1 = value;
				if (this._TextBox1 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.GroupBox GroupBox2
		{
			get
			{
				return this._GroupBox2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._GroupBox2 != null)
				{
				}
				this._GroupBox2 = value;
				if (this._GroupBox2 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label5
		{
			get
			{
				return this._Label5;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Label5 != null)
				{
				}
				this._Label5 = value;
				if (this._Label5 != null)
				{
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label4
		{
			get
			{
				return this._Label4;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (this._Label4 != null)
				{
				}
				this._Label4 = value;
				if (this._Label4 != null)
				{
				}
			}
		}

		public Form1()
		{
			this.InitializeComponent();
		}

		//Form overrides dispose to clean up the component list.
		[global::System.Diagnostics.DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (this.components != null)
				{
					this.components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[global::System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.GroupBox1 = new global::System.Windows.Forms.GroupBox();
			this.Label3 = new global::System.Windows.Forms.Label();
			this.Button1 = new global::System.Windows.Forms.Button();
			this.Label2 = new global::System.Windows.Forms.Label();
			this.TextBox2 = new global::System.Windows.Forms.TextBox();
			this.Label1 = new global::System.Windows.Forms.Label();
			this.TextBox1 = new global::System.Windows.Forms.TextBox();
			this.GroupBox2 = new global::System.Windows.Forms.GroupBox();
			this.Button2 = new global::System.Windows.Forms.Button();
			this.Label6 = new global::System.Windows.Forms.Label();
			this.TextBox3 = new global::System.Windows.Forms.TextBox();
			this.Label5 = new global::System.Windows.Forms.Label();
			this.Label4 = new global::System.Windows.Forms.Label();
			this.GroupBox1.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			base.SuspendLayout();
			this.GroupBox1.Controls.AddRange(new global::System.Windows.Forms.Control[]
			{
				this.Label3,
				this.Button1,
				this.Label2,
				this.TextBox2,
				this.Label1,
				this.TextBox1
			});
			this.GroupBox1.Location = new global::System.Drawing.Point(8, 8);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new global::System.Drawing.Size(336, 112);
			this.GroupBox1.TabIndex = 6;
			this.GroupBox1.TabStop = false;
			this.GroupBox1.Text = "求素数";
			this.Label3.BorderStyle = global::System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label3.Location = new global::System.Drawing.Point(84, 52);
			this.Label3.Name = "Label3";
			this.Label3.Size = new global::System.Drawing.Size(232, 48);
			this.Label3.TabIndex = 11;
			this.Button1.Location = new global::System.Drawing.Point(20, 52);
			this.Button1.Name = "Button1";
			this.Button1.Size = new global::System.Drawing.Size(48, 24);
			this.Button1.TabIndex = 10;
			this.Button1.Text = "求解";
			this.Label2.Location = new global::System.Drawing.Point(156, 20);
			this.Label2.Name = "Label2";
			this.Label2.Size = new global::System.Drawing.Size(96, 24);
			this.Label2.TabIndex = 9;
			this.Label2.Text = "之间的素数：";
			this.TextBox2.Location = new global::System.Drawing.Point(100, 20);
			this.TextBox2.Name = "TextBox2";
			this.TextBox2.Size = new global::System.Drawing.Size(48, 21);
			this.TextBox2.TabIndex = 8;
			this.TextBox2.Text = "";
			this.Label1.Location = new global::System.Drawing.Point(84, 20);
			this.Label1.Name = "Label1";
			this.Label1.Size = new global::System.Drawing.Size(16, 24);
			this.Label1.TabIndex = 7;
			this.Label1.Text = "至";
			this.TextBox1.Location = new global::System.Drawing.Point(20, 20);
			this.TextBox1.Name = "TextBox1";
			this.TextBox1.Size = new global::System.Drawing.Size(48, 21);
			this.TextBox1.TabIndex = 6;
			this.TextBox1.Text = "";
			this.GroupBox2.Controls.AddRange(new global::System.Windows.Forms.Control[]
			{
				this.Button2,
				this.Label6,
				this.TextBox3,
				this.Label5,
				this.Label4
			});
			this.GroupBox2.Location = new global::System.Drawing.Point(8, 128);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new global::System.Drawing.Size(336, 144);
			this.GroupBox2.TabIndex = 7;
			this.GroupBox2.TabStop = false;
			this.GroupBox2.Text = "字母判断";
			this.Button2.Location = new global::System.Drawing.Point(208, 96);
			this.Button2.Name = "Button2";
			this.Button2.Size = new global::System.Drawing.Size(56, 24);
			this.Button2.TabIndex = 4;
			this.Button2.Text = "判断";
			this.Label6.Location = new global::System.Drawing.Point(48, 96);
			this.Label6.Name = "Label6";
			this.Label6.Size = new global::System.Drawing.Size(160, 24);
			this.Label6.TabIndex = 3;
			this.Label6.Text = "输入的字母是：  ";
			this.TextBox3.Location = new global::System.Drawing.Point(136, 56);
			this.TextBox3.Name = "TextBox3";
			this.TextBox3.Size = new global::System.Drawing.Size(128, 21);
			this.TextBox3.TabIndex = 2;
			this.TextBox3.Text = "";
			this.Label5.Location = new global::System.Drawing.Point(48, 56);
			this.Label5.Name = "Label5";
			this.Label5.Size = new global::System.Drawing.Size(72, 24);
			this.Label5.TabIndex = 1;
			this.Label5.Text = "请输入字母";
			this.Label4.Location = new global::System.Drawing.Point(48, 24);
			this.Label4.Name = "Label4";
			this.Label4.Size = new global::System.Drawing.Size(248, 24);
			this.Label4.TabIndex = 0;
			this.Label4.Text = "元音:A E I O U a e i o u   半元音:Y y ";
			base.AutoScaleBaseSize = new global::System.Drawing.Size(6, 14);
			base.ClientSize = new global::System.Drawing.Size(352, 277);
			base.Controls.AddRange(new global::System.Windows.Forms.Control[]
			{
				this.GroupBox2,
				this.GroupBox1
			});
			base.Name = "Form1";
			this.Text = "集合应用";
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			base.ResumeLayout(false);
		}

		private void Button1_Click(object sender, global::System.EventArgs e)
		{
			int first;
			int last;
			// Empty or non-numeric bounds are reported instead of ending the program.
			try
			{
				first = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(this.TextBox1.Text);
				last = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(this.TextBox2.Text);
			}
			catch (global::System.InvalidCastException ex)
			{
				global::Microsoft.VisualBasic.Interaction.MsgBox(ex.Message, global::Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
				return;
			}
			global::Microsoft.VisualBasic.Collection numbers = new global::Microsoft.VisualBasic.Collection();
			// Primes start at 2, so 1, 0 and negatives never enter the list.
			for (int number = global::System.Math.Max(first, 2); number <= last; number++)
			{
				numbers.Add(number, "d" + number);
			}

			bool removed;
			do
			{
				removed = false;
				foreach (object item in numbers)
				{
					long value = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToLong(item);
					for (long divisor = 2; divisor <= value - 1; divisor++)
					{
						if (value % divisor == 0)
						{
							do
							{
								numbers.Remove("d" + value);
								value += value;
							}
							while (value <= last);
							removed = true;
							break;
						}
					}
					if (removed)
					{
						break;
					}
				}
			}
			while (removed);

			string text = null;
			foreach (object item in numbers)
			{
				text = text + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(item) + global::Microsoft.VisualBasic.Strings.Space(2);
			}
			this.Label3.Text = text;
		}

		private void Button2_Click(object sender, global::System.EventArgs e)
		{
			string[] vowels = new string[] { "a", "e", "i", "o", "u", "A", "E", "I", "O", "U" };
			string[] semiVowels = new string[] { "y", "Y" };
			string input = this.TextBox3.Text;

			foreach (string vowel in vowels)
			{
				if (input == vowel)
				{
					this.Label6.Text = "输入的字母是：  元音";
					return;
				}
			}

			foreach (string semiVowel in semiVowels)
			{
				if (input == semiVowel)
				{
					this.Label6.Text = "输入的字母是：  半元音";
					return;
				}
			}

			this.Label6.Text = "输入的字母是：  辅音";
		}
	}
}
