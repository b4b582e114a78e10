/*
 * Runs a small Windows Forms login dialog with an account box, a masked password box and a confirm
 * button. The wrapper properties attach the event handlers as InitializeComponent assigns each
 * control. The Load handler then empties both boxes. Leaving the account box checks its text, and
 * the button compares the password against a fixed literal.
 */
using System;

namespace 交互对话框;
public class Form1:System.Windows.Forms.Form
{
	#region Windows 窗体设计器生成的代码
	private System.Windows.Forms.Label _Label2;
	private System.Windows.Forms.TextBox _TextBox1;
	private System.Windows.Forms.TextBox _TextBox2;
	private System.Windows.Forms.Button _Button1;

	/// <summary>
	/// The setter detaches the handler from the old control before attaching it to the new one.
	/// Assigning the property, not the field, is what wires Leave, so replacing the control keeps
	/// exactly one subscription.
	/// </summary>
	internal virtual System.Windows.Forms.TextBox TextBox1
	{
		get
		{
			return _TextBox1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			if (_TextBox1 != null)
			{
				_TextBox1.Leave -= new System.EventHandler(TextBox1_Leave);
			}
			_TextBox1 = value;
			if (_TextBox1 != null)
			{
				_TextBox1.Leave += new System.EventHandler(TextBox1_Leave);
			}
		}
	}

	internal virtual System.Windows.Forms.Button Button1
	{
		get
		{
			return _Button1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			if (_Button1 != null)
			{
				_Button1.Click -= new System.EventHandler(Button1_Click);
			}
			_Button1 = value;
			if (_Button1 != null)
			{
				_Button1.Click += new System.EventHandler(Button1_Click);
			}
		}
	}

	internal virtual System.Windows.Forms.Label Label1
	{
		get
		{
			return _Label1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_Label1 = value;
		}
	}

	internal virtual System.Windows.Forms.TextBox TextBox2
	{
		get
		{
			return _TextBox2;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_TextBox2 = value;
		}
	}
	/// <summary>
	/// Windows Forms needs a single-threaded apartment on the UI thread for dialogs and the
	/// clipboard.
	/// </summary>
	[STAThread]
	public static void Main()
	{
		System.Windows.Forms.Application.Run(new Form1());
	}
	private System.Windows.Forms.Label _Label1;

	internal virtual System.Windows.Forms.Label Label2
	{
		get
		{
			return _Label2;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_Label2 = value;
		}
	}
	public Form1()
	{
		// Load fires when the form is first shown, after InitializeComponent, so the handler sees
		// the controls in place.
		Load += new System.EventHandler(Form1_Load);
		//该调用是 Windows 窗体设计器所必需的。
		InitializeComponent();
	}

	//窗体重写 dispose 以清理组件列表。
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

	//Windows 窗体设计器所必需的
	private System.ComponentModel.IContainer components;

	//注意: 以下过程是 Windows 窗体设计器所必需的
	//可以使用 Windows 窗体设计器修改此过程。
	//不要使用代码编辑器修改它。
	[System.Diagnostics.DebuggerStepThrough()]
	private void InitializeComponent()
	{
		Label1 = new System.Windows.Forms.Label();
		Label2 = new System.Windows.Forms.Label();
		TextBox1 = new System.Windows.Forms.TextBox();
		TextBox2 = new System.Windows.Forms.TextBox();
		Button1 = new System.Windows.Forms.Button();
		SuspendLayout();
		// 
		// Label1
		// 
		_Label1.Location = new System.Drawing.Point(40, 24);
		_Label1.Name = "Label1";
		_Label1.Size = new System.Drawing.Size(40, 16);
		_Label1.TabIndex = 0;
		_Label1.Text = "账号";
		// 
		// Label2
		// 
		_Label2.Location = new System.Drawing.Point(40, 56);
		_Label2.Name = "Label2";
		_Label2.Size = new System.Drawing.Size(40, 16);
		_Label2.TabIndex = 1;
		_Label2.Text = "密码";
		// 
		// TextBox1
		// 
		_TextBox1.Location = new System.Drawing.Point(96, 24);
		_TextBox1.MaxLength = 6;
		_TextBox1.Name = "TextBox1";
		_TextBox1.Size = new System.Drawing.Size(152, 21);
		_TextBox1.TabIndex = 2;
		_TextBox1.Text = "TextBox1";
		// 
		// TextBox2
		// 
		_TextBox2.Location = new System.Drawing.Point(96, 56);
		_TextBox2.MaxLength = 4;
		_TextBox2.Name = "TextBox2";
		_TextBox2.PasswordChar = '*';
		_TextBox2.Size = new System.Drawing.Size(152, 21);
		_TextBox2.TabIndex = 3;
		_TextBox2.Text = "TextBox2";
		// 
		// Button1
		// 
		_Button1.Location = new System.Drawing.Point(184, 96);
		_Button1.Name = "Button1";
		_Button1.Size = new System.Drawing.Size(64, 24);
		_Button1.TabIndex = 4;
		_Button1.Text = "确定";
		// 
		// Form1
		// 
		this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
		this.ClientSize = new System.Drawing.Size(304, 133);
		this.Controls.AddRange(new System.Windows.Forms.Control[] { _Button1, _TextBox2, _TextBox1, _Label2, _Label1 });
		this.Name = "Form1";
		this.Text = "登录";
		ResumeLayout(false);
	}

	#endregion

	private void Form1_Load(object sender, System.EventArgs e)
	{
		// Clears the placeholder text the designer put in both boxes.
		TextBox1.Text = "";
		TextBox2.Text = "";
	}

	private void TextBox1_Leave(object sender, System.EventArgs e)
	{
		// For example, "123" is numeric and gets cleared. "12a" is not numeric, but at 3
		// characters it fails the length check below.
		if (Microsoft.VisualBasic.Information.IsNumeric(TextBox1.Text))
		{
			Microsoft.VisualBasic.Interaction.MsgBox("账号不能够为数字", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "警告");
			TextBox1.Text = "";
			TextBox1.Select();
		}
		else if (TextBox1.Text.Length < 4)
		{
			// The text is kept so the user can extend it, and focus goes back to the box.
			Microsoft.VisualBasic.Interaction.MsgBox("账号不能少于4个字符");
			TextBox1.Select();
		}
	}

	private void Button1_Click(object sender, System.EventArgs e)
	{
		// With the final argument false, the comparison is binary, so case matters. A result of 0
		// means the strings are equal.
		if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(TextBox2.Text, "1234", false) == 0)
		{
			Microsoft.VisualBasic.Interaction.MsgBox("密码正确", Microsoft.VisualBasic.MsgBoxStyle.MsgBoxRight);
		}
		else if (Microsoft.VisualBasic.Interaction.MsgBox("密码错误", Microsoft.VisualBasic.MsgBoxStyle.RetryCancel, "警告") == Microsoft.VisualBasic.MsgBoxResult.Cancel)
		{
			// Cancel in the retry dialog closes the whole form.
			Close();
		}
		else
		{
			// Retry empties the password and refocuses it for another attempt.
			TextBox2.Text = "";
			TextBox2.Select();
		}
	}
}
