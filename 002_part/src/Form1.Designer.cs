namespace 数组练习;

partial class Form1 : global::System.Windows.Forms.Form
{
    private global::System.ComponentModel.IContainer components;
    
    private global::System.Windows.Forms.GroupBox _GroupBox1;
    private global::System.Windows.Forms.Button _Button2;
    private global::System.Windows.Forms.Label _Label2;
    private global::System.Windows.Forms.TextBox _TextBox2;
    private global::System.Windows.Forms.Button _Button1;
    private global::System.Windows.Forms.GroupBox _GroupBox2;
    private global::System.Windows.Forms.Button _Button3;
    private global::System.Windows.Forms.Label _Label1;
    private global::System.Windows.Forms.TextBox _TextBox1;
    internal virtual global::System.Windows.Forms.GroupBox GroupBox1 {
        get => _GroupBox1 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            if (_GroupBox1 != null) {
            }
            _GroupBox1 = value;
            if (_GroupBox1 != null) {
            }
        }
    }

    internal virtual global::System.Windows.Forms.Button Button2 {
        get => _Button2 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { 
            if (_Button2 != null)
            {
                _Button2.Click -= Button2_Click;
            }
            _Button2 = value;
            if (_Button2 != null)
            {
                _Button2.Click += Button2_Click;
            }
        }
    }

    internal virtual global::System.Windows.Forms.Label Label2 {
        get => _Label2 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            if (_Label2 != null) {
            }
            _Label2 = value;
            if (_Label2 != null) {
            }
        }
    }

    internal virtual global::System.Windows.Forms.Button Button1 {
        get => _Button1 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { 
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

    internal virtual global::System.Windows.Forms.TextBox TextBox2 {
        get => _TextBox2 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            if (_TextBox2 != null) {
            }
            _TextBox2 = value;
            if (_TextBox2 != null) {
            }
        }
    }

    internal virtual global::System.Windows.Forms.TextBox TextBox1 {
        get => _TextBox1 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            if (_TextBox1 != null) {
            }
            _TextBox1 = value;
            if (_TextBox1 != null) {
            }
        }
    }

    internal virtual global::System.Windows.Forms.GroupBox GroupBox2 {
        get => _GroupBox2 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            if (_GroupBox2 != null) {
            }
            _GroupBox2 = value;
            if (_GroupBox2 != null) {
            }
        }
    }

    internal virtual global::System.Windows.Forms.Label Label1 {
        get => _Label1 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            if (_Label1 != null) {
            }
            _Label1 = value;
            if (_Label1 != null) {
            }
        }
    }

    [global::System.STAThread]
    public static void Main()
    {
        global::System.Windows.Forms.Application.Run(new Form1());
    }

    internal virtual global::System.Windows.Forms.Button Button3 {
        get => _Button3 ;
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { 
            if (_Button3 != null)
            {
                _Button3.Click -= Button2_Click;
            }
            _Button3 = value;
            if (_Button3 != null)
            {
                _Button3.Click += Button2_Click;
            }
        }
    }

    // NOTE: The following procedure is required by the Windows Form Designer
    // It can be modified using the Windows Form Designer.  
    // Do not modify it using the code editor.
    [global::System.Diagnostics.DebuggerStepThrough()]
    private void InitializeComponent()
    {
        this.GroupBox1 = new global::System.Windows.Forms.GroupBox();
        this.TextBox1 = new global::System.Windows.Forms.TextBox();
        this.Label1 = new global::System.Windows.Forms.Label();
        this.Button1 = new global::System.Windows.Forms.Button();
        this.GroupBox2 = new global::System.Windows.Forms.GroupBox();
        this.TextBox2 = new global::System.Windows.Forms.TextBox();
        this.Label2 = new global::System.Windows.Forms.Label();
        this.Button2 = new global::System.Windows.Forms.Button();
        this.Button3 = new global::System.Windows.Forms.Button();
        this.GroupBox1.SuspendLayout();
        this.GroupBox2.SuspendLayout();
        this.SuspendLayout();
        // 
        // GroupBox1
        // 
        this.GroupBox1.Controls.AddRange(new global::System.Windows.Forms.Control[] {
            this.Button1,
            this.Label1,
            this.TextBox1
        });
        this.GroupBox1.Location = new global::System.Drawing.Point(16, 8);
        this.GroupBox1.Name = "GroupBox1";
        this.GroupBox1.Size = new global::System.Drawing.Size(240, 144);
        this.GroupBox1.TabIndex = 1;
        this.GroupBox1.TabStop = false;
        this.GroupBox1.Text = "字符统计";
        // 
        // TextBox1
        // 
        this.TextBox1.Location = new global::System.Drawing.Point(8, 24);
        this.TextBox1.Name = "TextBox1";
        this.TextBox1.Size = new global::System.Drawing.Size(224, 21);
        this.TextBox1.TabIndex = 1;
        this.TextBox1.Text = "TextBox1";
        // 
        // Label1
        // 
        this.Label1.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
        this.Label1.Location = new global::System.Drawing.Point(8, 48);
        this.Label1.Name = "Label1";
        this.Label1.Size = new global::System.Drawing.Size(224, 56);
        this.Label1.TabIndex = 2;
        // 
        // Button1
        // 
        this.Button1.Location = new global::System.Drawing.Point(56, 112);
        this.Button1.Name = "Button1";
        this.Button1.Size = new global::System.Drawing.Size(128, 24);
        this.Button1.TabIndex = 3;
        this.Button1.Text = "统计";
        // 
        // GroupBox2
        // 
        this.GroupBox2.Controls.AddRange(new global::System.Windows.Forms.Control[] {
            this.Button2,
            this.Label2,
            this.TextBox2,
            this.Button3
        });
        this.GroupBox2.Location = new global::System.Drawing.Point(264, 8);
        this.GroupBox2.Name = "GroupBox2";
        this.GroupBox2.Size = new global::System.Drawing.Size(256, 144);
        this.GroupBox2.TabIndex = 2;
        this.GroupBox2.TabStop = false;
        this.GroupBox2.Text = "选择法排序";
        // 
        // TextBox2
        // 
        this.TextBox2.AcceptsReturn = true;
        this.TextBox2.Location = new global::System.Drawing.Point(8, 16);
        this.TextBox2.Multiline = true;
        this.TextBox2.Name = "TextBox2";
        this.TextBox2.Size = new global::System.Drawing.Size(240, 40);
        this.TextBox2.TabIndex = 0;
        this.TextBox2.Text = "TextBox2";
        // 
        // Label2
        // 
        this.Label2.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
        this.Label2.Location = new global::System.Drawing.Point(8, 64);
        this.Label2.Name = "Label2";
        this.Label2.Size = new global::System.Drawing.Size(240, 40);
        this.Label2.TabIndex = 1;
        // 
        // Button2
        // 
        this.Button2.Location = new global::System.Drawing.Point(56, 112);
        this.Button2.Name = "Button2";
        this.Button2.Size = new global::System.Drawing.Size(72, 24);
        this.Button2.TabIndex = 0;
        this.Button2.Text = "生成";
        // 
        // Button3
        // 
        this.Button3.Location = new global::System.Drawing.Point(128, 112);
        this.Button3.Name = "Button3";
        this.Button3.Size = new global::System.Drawing.Size(72, 24);
        this.Button3.TabIndex = 1;
        this.Button3.Text = "排序";
        // 
        // Form1
        // 
        this.AutoScaleBaseSize = new global::System.Drawing.Size(6, 14);
        this.ClientSize = new global::System.Drawing.Size(536, 197);
        this.Controls.AddRange(new global::System.Windows.Forms.Control[] {
            this.GroupBox2,
            this.GroupBox1
        });
        this.Name = "Form1";
        this.Text = "Form1";
        this.GroupBox1.ResumeLayout(false);
        this.GroupBox2.ResumeLayout(false);
        this.ResumeLayout(false);
    }
}
