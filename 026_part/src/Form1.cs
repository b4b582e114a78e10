/*
 * A Windows Forms demo window that shows several common controls working together. Two list boxes
 * trade names through four buttons, a timer steps a label through images from an image list, three
 * combo boxes show the simple, drop-down and drop-down-list styles, and a button opens a file
 * picker. Each control lives in a field reached through a property, and for buttons and the timer
 * the property setter moves the event handler when the control is replaced, so events get wired as
 * InitializeComponent assigns the controls. The constructor then adds code-built menus, a context
 * menu, a toolbar and a status bar, and the Load handler fills the first list.
 */
using System;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace 常用控件
{
	/// <summary>
	/// Form1 的摘要说明。
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Backing fields for the properties below. InitializeComponent creates each control
		/// through its property, which is what attaches the click and tick handlers, and then sets
		/// layout through these fields directly.
		/// </summary>
		private System.Windows.Forms.GroupBox _GroupBox1;
		private System.Windows.Forms.ListBox _ListBox1;
		private System.Windows.Forms.ListBox _ListBox2;
		private System.Windows.Forms.Button _Button7;
		private System.Windows.Forms.Button _Button1;
		private System.Windows.Forms.Button _Button2;
		private System.Windows.Forms.Button _Button3;
		private System.Windows.Forms.Label _Label1;
		private System.Windows.Forms.Label _Label3;
		private System.Windows.Forms.OpenFileDialog _OpenFileDialog1;
		private System.Windows.Forms.Label _Label2;
		private System.Windows.Forms.Button _Button6;
		private System.Windows.Forms.Button _Button4;
		private System.Windows.Forms.MainMenu _MainMenu1;
		private System.Windows.Forms.MenuItem _MenuItem1;
		private System.Windows.Forms.MenuItem _MenuItem2;
		private System.Windows.Forms.MenuItem _MenuItem3;
		private System.Windows.Forms.ComboBox _ComboBox1;
		private System.Windows.Forms.ComboBox _ComboBox2;
		private System.Windows.Forms.Timer _Timer1;
		private System.Windows.Forms.ComboBox _ComboBox3;
		private System.Windows.Forms.ImageList _ImageList1;
		private System.Windows.Forms.Button _Button5;

		/// <summary>
		/// 必需的设计器变量。
		/// </summary>
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// Windows Forms needs a single-threaded apartment on the UI thread, which common dialogs
		/// such as the open-file picker rely on.
		/// </summary>
		[STAThread]
		public static void Main() 
		{
			// Runs the message loop until this form closes, which ends the program.
			Application.Run(new Form1());
		}

		/// <summary>
		/// The synchronized setters lock on the form instance while the field is swapped.
		/// </summary>
		internal virtual System.Windows.Forms.MainMenu MainMenu1
		{
			get
			{
				return _MainMenu1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MainMenu1 != null)
				{
				}
				_MainMenu1 = value;
				if (_MainMenu1 != null)
				{
				}
			}
		}

		internal virtual MenuItem MenuItem1
		{
			get
			{
				return _MenuItem1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MenuItem1 != null)
				{
				}
				_MenuItem1 = value;
				if (_MenuItem1 != null)
				{
				}
			}
		}

		internal virtual MenuItem MenuItem2
		{
			get
			{
				return _MenuItem2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MenuItem2 != null)
				{
				}
				_MenuItem2 = value;
				if (_MenuItem2 != null)
				{
				}
			}
		}

		internal virtual MenuItem MenuItem3
		{
			get
			{
				return _MenuItem3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MenuItem3 != null)
				{
				}
				_MenuItem3 = value;
				if (_MenuItem3 != null)
				{
				}
			}
		}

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

		internal virtual ListBox ListBox1
		{
			get
			{
				return _ListBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ListBox1 != null)
				{
				}
				_ListBox1 = value;
				if (_ListBox1 != null)
				{
				}
			}
		}

		internal virtual ListBox ListBox2
		{
			get
			{
				return _ListBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ListBox2 != null)
				{
				}
				_ListBox2 = value;
				if (_ListBox2 != null)
				{
				}
			}
		}

		/// <summary>
		/// Assigning a new button detaches Button7_Click from the old one before attaching it to
		/// the new one, so a replaced button stops firing the handler, and assigning null leaves
		/// nothing wired.
		/// </summary>
		internal virtual Button Button7
		{
			get
			{
				return _Button7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button7 != null)
				{
					_Button7.Click -= Button7_Click;
				}
				_Button7 = value;
				if (_Button7 != null)
				{
					_Button7.Click += Button7_Click;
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

		internal virtual Button Button2
		{
			get
			{
				return _Button2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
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

		internal virtual Button Button3
		{
			get
			{
				return _Button3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button3 != null)
				{
					_Button3.Click -= Button3_Click;
				}
				_Button3 = value;
				if (_Button3 != null)
				{
					_Button3.Click += Button3_Click;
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

		internal virtual OpenFileDialog OpenFileDialog1
		{
			get
			{
				return _OpenFileDialog1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OpenFileDialog1 != null)
				{
				}
				_OpenFileDialog1 = value;
				if (_OpenFileDialog1 != null)
				{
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

		internal virtual Button Button6
		{
			get
			{
				return _Button6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button6 != null)
				{
					_Button6.Click -= Button6_Click;
				}
				_Button6 = value;
				if (_Button6 != null)
				{
					_Button6.Click += Button6_Click;
				}
			}
		}

		internal virtual Button Button4
		{
			get
			{
				return _Button4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button4 != null)
				{
					_Button4.Click -= Button4_Click;
				}
				_Button4 = value;
				if (_Button4 != null)
				{
					_Button4.Click += Button4_Click;
				}
			}
		}

		internal virtual ComboBox ComboBox1
		{
			get
			{
				return _ComboBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ComboBox1 != null)
				{
				}
				_ComboBox1 = value;
				if (_ComboBox1 != null)
				{
				}
			}
		}

		internal virtual ComboBox ComboBox2
		{
			get
			{
				return _ComboBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ComboBox2 != null)
				{
				}
				_ComboBox2 = value;
				if (_ComboBox2 != null)
				{
				}
			}
		}

		/// <summary>
		/// The tick handler follows the timer object in the same way, so a newly assigned Timer
		/// carries the animation handler.
		/// </summary>
		internal virtual Timer Timer1
		{
			get
			{
				return _Timer1;
			}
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

		internal virtual ComboBox ComboBox3
		{
			get
			{
				return _ComboBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ComboBox3 != null)
				{
				}
				_ComboBox3 = value;
				if (_ComboBox3 != null)
				{
				}
			}
		}

		internal virtual ImageList ImageList1
		{
			get
			{
				return _ImageList1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ImageList1 != null)
				{
				}
				_ImageList1 = value;
				if (_ImageList1 != null)
				{
				}
			}
		}

		internal virtual Button Button5
		{
			get
			{
				return _Button5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button5 != null)
				{
					_Button5.Click -= Button5_Click;
				}
				_Button5 = value;
				if (_Button5 != null)
				{
					_Button5.Click += Button5_Click;
				}
			}
		}

		/// <summary>
		/// Load is hooked before the designer code runs, but Form1_Load fires only when the form is
		/// first shown, after every step below.
		/// </summary>
		public Form1()
		{
			Load += Form1_Load;
			//
			// Windows 窗体设计器支持所必需的
			//
			InitializeComponent();
			// Runs after InitializeComponent, so the menu it assigns replaces the designer's
			// FILE/OPEN/CLOSE menu as the form's Menu.
			CreateMyMainMenu();
			CreateMyContextMenu();
			// The toolbar and status bar are added after the designer controls, so they join the
			// form's control collection last.
			InitializeMyToolBar();
			CreateMyStatusBar();
		}


		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// components holds the image list and the timer created in InitializeComponent, so
				// disposing it releases both.
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows 窗体设计器生成的代码
		/// <summary>
		/// 设计器支持所需的方法 - 不要使用代码编辑器
		/// 修改此方法的内容。
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.Button1 = new System.Windows.Forms.Button();
			this.ListBox1 = new System.Windows.Forms.ListBox();
			this.ListBox2 = new System.Windows.Forms.ListBox();
			this.Button2 = new System.Windows.Forms.Button();
			this.Button3 = new System.Windows.Forms.Button();
			this.Label2 = new System.Windows.Forms.Label();
			this.Button4 = new System.Windows.Forms.Button();
			this.ComboBox1 = new System.Windows.Forms.ComboBox();
			this.ComboBox2 = new System.Windows.Forms.ComboBox();
			this.ComboBox3 = new System.Windows.Forms.ComboBox();
			this.ImageList1 = new System.Windows.Forms.ImageList(this.components);
			this.Button5 = new System.Windows.Forms.Button();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.Button6 = new System.Windows.Forms.Button();
			this.Label3 = new System.Windows.Forms.Label();
			this.MainMenu1 = new System.Windows.Forms.MainMenu();
			this.MenuItem1 = new System.Windows.Forms.MenuItem();
			this.MenuItem2 = new System.Windows.Forms.MenuItem();
			this.MenuItem3 = new System.Windows.Forms.MenuItem();
			this.OpenFileDialog1 = new System.Windows.Forms.OpenFileDialog();
			this.Button7 = new System.Windows.Forms.Button();
			this._GroupBox1.SuspendLayout();
			this.SuspendLayout();
			// 
			// _GroupBox1
			// 
			this._GroupBox1.Controls.AddRange(new System.Windows.Forms.Control[] {
																	   this._Label1,
																	   this._Button1,
																	   this._ListBox1,
																	   this._ListBox2,
																	   this._Button2,
																	   this._Button3,
																	   this._Label2,
																	   this._Button4});
			this._GroupBox1.Location = new System.Drawing.Point(8, 216);
			this._GroupBox1.Name = "GroupBox1";
			this._GroupBox1.Size = new System.Drawing.Size(392, 168);
			this._GroupBox1.TabIndex = 0;
			this._GroupBox1.TabStop = false;
			this._GroupBox1.Text = "ListBox示例";
			// 
			// _Label1
			// 
			this._Label1.Location = new System.Drawing.Point(8, 16);
			this._Label1.Name = "Label1";
			this._Label1.Size = new System.Drawing.Size(112, 16);
			this._Label1.TabIndex = 2;
			this._Label1.Text = "成员列表";
			// 
			// _Button1
			// 
			this._Button1.Location = new System.Drawing.Point(160, 32);
			this._Button1.Name = "Button1";
			this._Button1.Size = new System.Drawing.Size(72, 24);
			this._Button1.TabIndex = 1;
			this._Button1.Text = "添加 >";
			// 
			// _ListBox1
			// 
			this._ListBox1.ItemHeight = 12;
			this._ListBox1.Location = new System.Drawing.Point(8, 32);
			this._ListBox1.Name = "ListBox1";
			this._ListBox1.Size = new System.Drawing.Size(144, 124);
			this._ListBox1.TabIndex = 0;
			// 
			// _ListBox2
			// 
			this._ListBox2.ItemHeight = 12;
			this._ListBox2.Location = new System.Drawing.Point(240, 32);
			this._ListBox2.Name = "ListBox2";
			this._ListBox2.Size = new System.Drawing.Size(144, 124);
			this._ListBox2.TabIndex = 0;
			// 
			// _Button2
			// 
			this._Button2.Location = new System.Drawing.Point(160, 64);
			this._Button2.Name = "Button2";
			this._Button2.Size = new System.Drawing.Size(72, 24);
			this._Button2.TabIndex = 1;
			this._Button2.Text = "全添加 >>";
			// 
			// _Button3
			// 
			this._Button3.Location = new System.Drawing.Point(160, 96);
			this._Button3.Name = "Button3";
			this._Button3.Size = new System.Drawing.Size(72, 24);
			this._Button3.TabIndex = 1;
			this._Button3.Text = "< 移除";
			// 
			// _Label2
			// 
			this._Label2.Location = new System.Drawing.Point(240, 16);
			this._Label2.Name = "Label2";
			this._Label2.Size = new System.Drawing.Size(112, 16);
			this._Label2.TabIndex = 2;
			this._Label2.Text = "选中的成员";
			// 
			// _Button4
			// 
			this._Button4.Location = new System.Drawing.Point(160, 128);
			this._Button4.Name = "Button4";
			this._Button4.Size = new System.Drawing.Size(72, 24);
			this._Button4.TabIndex = 1;
			this._Button4.Text = "<< 全移除";
			// 
			// _ComboBox1
			// 
			this._ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple;
			this._ComboBox1.Items.AddRange(new object[] {
															"item1",
															"item2",
															"item3",
															"item4",
															"item5"});
			this._ComboBox1.Location = new System.Drawing.Point(376, 224);
			this._ComboBox1.Name = "ComboBox1";
			this._ComboBox1.Size = new System.Drawing.Size(128, 128);
			this._ComboBox1.TabIndex = 1;
			this._ComboBox1.Text = "ComboBox1";
			// 
			// _ComboBox2
			// 
			this._ComboBox2.Items.AddRange(new object[] {
															"item1",
															"item2",
															"item3",
															"item4",
															"item5"});
			this._ComboBox2.Location = new System.Drawing.Point(512, 224);
			this._ComboBox2.Name = "ComboBox2";
			this._ComboBox2.Size = new System.Drawing.Size(136, 20);
			this._ComboBox2.TabIndex = 1;
			this._ComboBox2.Text = "ComboBox1";
			// 
			// _ComboBox3
			// 
			this._ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this._ComboBox3.Items.AddRange(new object[] {
															"item1",
															"item2",
															"item3",
															"item4",
															"item5"});
			this._ComboBox3.Location = new System.Drawing.Point(656, 224);
			this._ComboBox3.Name = "ComboBox3";
			this._ComboBox3.Size = new System.Drawing.Size(136, 20);
			this._ComboBox3.TabIndex = 1;
			// 
			// _ImageList1
			// 
			this._ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit;
			this._ImageList1.ImageSize = new System.Drawing.Size(128, 128);
			this._ImageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ImageList1.ImageStream")));
			this._ImageList1.TransparentColor = System.Drawing.Color.Transparent;
			// 
			// _Button5
			// 
			this._Button5.Location = new System.Drawing.Point(512, 160);
			this._Button5.Name = "Button5";
			this._Button5.Size = new System.Drawing.Size(56, 23);
			this._Button5.TabIndex = 3;
			this._Button5.Text = "演示";
			// 
			// _Button6
			// 
			this._Button6.Location = new System.Drawing.Point(584, 160);
			this._Button6.Name = "Button6";
			this._Button6.Size = new System.Drawing.Size(56, 23);
			this._Button6.TabIndex = 3;
			this._Button6.Text = "停止";
			// 
			// _Label3
			// 
			this._Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Label3.ImageList = this._ImageList1;
			this._Label3.Location = new System.Drawing.Point(512, 24);
			this._Label3.Name = "Label3";
			this._Label3.Size = new System.Drawing.Size(128, 128);
			this._Label3.TabIndex = 4;
			// 
			// _MainMenu1
			// 
			this._MainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																		  this._MenuItem1});
			// 
			// _MenuItem1
			// 
			this._MenuItem1.Index = 0;
			this._MenuItem1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																		  this._MenuItem2,
																		  this._MenuItem3});
			this._MenuItem1.Text = "FILE";
			// 
			// _MenuItem2
			// 
			this._MenuItem2.Index = 0;
			this._MenuItem2.Text = "OPEN";
			// 
			// _MenuItem3
			// 
			this._MenuItem3.Index = 1;
			this._MenuItem3.Text = "CLOSE";
			// 
			// _Button7
			// 
			this._Button7.Location = new System.Drawing.Point(256, 96);
			this._Button7.Name = "Button7";
			this._Button7.Size = new System.Drawing.Size(80, 32);
			this._Button7.TabIndex = 5;
			this._Button7.Text = "Button7";
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(800, 408);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																  this._Button7,
																  this._Label3,
																  this._Button5,
																  this._ComboBox1,
																  this._GroupBox1,
																  this._ComboBox2,
																  this._ComboBox3,
																  this._Button6});
			this.Menu = this._MainMenu1;
			this.Name = "Form1";
			this.Text = "Form1";
			this._GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion
		private void Form1_Load(object sender, System.EventArgs e)
		{
			String[] Items = new String[6];
			Items = new string[] {"Tom", "Jack", "Alice", "Kait", "Ben", "Smith"};
			this.ListBox1.Items.AddRange(Items);
			// MultiSimple makes each click toggle an item's selection without modifier keys, so
			// several names can be picked at once for the move buttons.
			this.ListBox1.SelectionMode = SelectionMode.MultiSimple;
			this.ListBox2.SelectionMode = SelectionMode.MultiSimple;          
		}

		private void Button1_Click(object sender, System.EventArgs e)
		{
			// The selected items are copied once, before any item moves, and each pass moves one
			// of them. Example: with three items selected, the loop runs three times and all three
			// move.
			object[] selected = new object[this.ListBox1.SelectedItems.Count];
			// The copy matters because removing an item from ListBox1 also drops it from the live
			// SelectedItems collection, and indexing that collection directly would shift
			// positions and skip entries.
			this.ListBox1.SelectedItems.CopyTo(selected, 0);
			int last = selected.Length - 1;
			for (int i = 0; i <= last; i++)
			{
				this.ListBox2.Items.Add(selected[i]);
				// Remove deletes the first equal item, so if a name appears twice the first
				// occurrence goes, not necessarily the selected one.
				this.ListBox1.Items.Remove(selected[i]);
			}
		}

		private void Button3_Click(object sender, System.EventArgs e)
		{
			// Works the same way as the "添加 >" handler, in the other direction: the selected items
			// are copied first, then each of them moves.
			object[] selected = new object[this.ListBox2.SelectedItems.Count];
			// Without this snapshot, each Remove below would shrink ListBox2.SelectedItems while
			// it is being indexed.
			this.ListBox2.SelectedItems.CopyTo(selected, 0);
			int last = selected.Length - 1;
			for (int i = 0; i <= last; i++)
			{
				this.ListBox1.Items.Add(selected[i]);
				this.ListBox2.Items.Remove(selected[i]);
			}
		}

		private void Button2_Click(object sender, System.EventArgs e)
		{
			// Copies every item in order and ignores the selection. Count stays fixed during the
			// loop because ListBox1 is cleared only afterwards; with six names, indices 0 through
			// 5 are appended to ListBox2.
			for (int Index = 0; Index <= (this.ListBox1.Items.Count - 1); Index++)
			{
				this.ListBox2.Items.Add(this.ListBox1.Items[Index]);
			}
			// Cleared only after every item has been copied. Clearing first would leave nothing to
			// move.
			this.ListBox1.Items.Clear();
		}

		private void Button4_Click(object sender, System.EventArgs e)
		{
			IEnumerator enumerator = null;
			try
			{
				// The walk is over ListBox2 while items are added only to ListBox1, so the
				// enumerated collection does not change during the loop.
				enumerator = this.ListBox2.Items.GetEnumerator();
				while (enumerator.MoveNext())
				{
					// The Visual Basic runtime conversion turns each item into a string before it
					// is added, so ListBox1 gets strings rather than the original objects. The
					// names loaded in Form1_Load are already strings.
					string Item = StringType.FromObject(enumerator.Current);
					this.ListBox1.Items.Add(Item);
				}
			}
			finally
			{
				// The finally block disposes the enumerator when it implements IDisposable, the
				// same cleanup a foreach loop performs.
				if (enumerator is IDisposable)
				{
					((IDisposable)enumerator).Dispose();
				}
			}
			// Cleared after the loop has ended, because clearing inside it would change the
			// collection being enumerated.
			this.ListBox2.Items.Clear();
		}

		private void Button5_Click(object sender, System.EventArgs e)
		{
			// Each Tick after this advances Label3 by one image.
			this.Timer1.Enabled = true;
		}

		private void Button6_Click(object sender, System.EventArgs e)
		{
			// The label shows image 0 while stopped, so after the next start the first tick moves
			// it to image 1.
			this.Label3.ImageIndex = 0;
			this.Timer1.Enabled = false;
		}

		private void Timer1_Tick(object sender, System.EventArgs e)
		{
			// Cycles through indices 0 to 4 and wraps: at 3 the next tick shows 4, and at 4 it
			// goes back to 0, so five images from ImageList1 are used.
			if (this.Label3.ImageIndex < 4)
			{
				this.Label3.ImageIndex = (this.Label3.ImageIndex + 1);
			}
			else
			{
				this.Label3.ImageIndex = 0;
			}
		}

		// 生成菜单的过程
		public void CreateMyMainMenu()
		{
			MainMenu mainMenu1;
			MenuItem menuItem1, menuItem2, menuItem3, menuItem11, menuItem12, menuItem13, menuItem14, menuItem15, menuItem16;
			// Builds three top-level menus: 文件 with three items, 编辑 with two and 帮助 with one. None
			// of these items gets a Click handler.
			mainMenu1 = new MainMenu();
			menuItem1 = new MenuItem();
			menuItem2 = new MenuItem();
			menuItem3 = new MenuItem();
			menuItem1.Text = "文件";
			menuItem2.Text = "编辑";
			menuItem3.Text = "帮助";
			menuItem11 = new MenuItem();
			menuItem12 = new MenuItem();
			menuItem13 = new MenuItem();
			menuItem14 = new MenuItem();
			menuItem15 = new MenuItem();
			menuItem16 = new MenuItem();
			menuItem11.Text = "打开";
			menuItem12.Text = "保存";
			menuItem13.Text = "关闭";
			menuItem14.Text = "剪切";
			menuItem15.Text = "拷贝";
			menuItem16.Text = "联机帮助";
			mainMenu1.MenuItems.Add(menuItem1);
			mainMenu1.MenuItems.Add(menuItem2);
			mainMenu1.MenuItems.Add(menuItem3);
			menuItem1.MenuItems.Add(menuItem11);
			menuItem1.MenuItems.Add(menuItem12);
			menuItem1.MenuItems.Add(menuItem13);
			menuItem2.MenuItems.Add(menuItem14);
			menuItem2.MenuItems.Add(menuItem15);
			menuItem3.MenuItems.Add(menuItem16);
			// Assigning Menu replaces the menu the form already had, which here is the one set by
			// InitializeComponent.
			this.Menu = mainMenu1;
		}

		// 生成菜单的过程
		public void CreateMyContextMenu()
		{
			ContextMenu CntxtMenu;
			MenuItem menuItem1, menuItem2, menuItem3, menuItem11, menuItem12, menuItem13, menuItem14, menuItem15, menuItem16;
			// Builds the same tree as the main menu, but from its own MenuItem objects, so the two
			// menus share no items.
			CntxtMenu = new ContextMenu();
			menuItem1 = new MenuItem();
			menuItem2 = new MenuItem();
			menuItem3 = new MenuItem();
			menuItem1.Text = "文件";
			menuItem2.Text = "编辑";
			menuItem3.Text = "帮助";
			menuItem11 = new MenuItem();
			menuItem12 = new MenuItem();
			menuItem13 = new MenuItem();
			menuItem14 = new MenuItem();
			menuItem15 = new MenuItem();
			menuItem16 = new MenuItem();
			menuItem11.Text = "打开";
			menuItem12.Text = "保存";
			menuItem13.Text = "关闭";
			menuItem14.Text = "剪切";
			menuItem15.Text = "拷贝";
			menuItem16.Text = "联机帮助";
			CntxtMenu.MenuItems.Add(menuItem1);
			CntxtMenu.MenuItems.Add(menuItem2);
			CntxtMenu.MenuItems.Add(menuItem3);
			menuItem1.MenuItems.Add(menuItem11);
			menuItem1.MenuItems.Add(menuItem12);
			menuItem1.MenuItems.Add(menuItem13);
			menuItem2.MenuItems.Add(menuItem14);
			menuItem2.MenuItems.Add(menuItem15);
			menuItem3.MenuItems.Add(menuItem16);
			// Only the 关闭 item is wired, and choosing it calls AppClose.
			menuItem13.Click += AppClose;
			this.ContextMenu = CntxtMenu;
		}

		public  void AppClose(object sender, System.EventArgs e)
		{
			// This form is the one Main passed to Application.Run, so closing it ends the message
			// loop and the program.
			Close();
		}
		// 生成工具栏的过程
		public  void InitializeMyToolBar()
		{
			ToolBar MyToolBar;
			ToolBarButton firstButton, secondButton, thirdButton;

			// 工具栏的初始化
			MyToolBar = new ToolBar();
			firstButton = new ToolBarButton();
			secondButton = new ToolBarButton();
			thirdButton = new ToolBarButton();

			firstButton.Text = "Open";

			secondButton.Text = "Save";

			thirdButton.Text = "Print";

			// The three buttons only show text, because no ButtonClick handler is attached to the
			// toolbar.
			MyToolBar.Buttons.Add(firstButton);
			MyToolBar.Buttons.Add(secondButton);
			MyToolBar.Buttons.Add(thirdButton);

			// 加入窗体
			this.Controls.Add(MyToolBar);
		}

		private void CreateMyStatusBar()
		{
			StatusBar objStatusBar = new StatusBar();

			StatusBarPanel statusBarPanel1 = new StatusBarPanel();
			StatusBarPanel statusBarPanel2 = new StatusBarPanel();

			// Set first panel properties
			statusBarPanel1.BorderStyle = StatusBarPanelBorderStyle.Sunken;
			statusBarPanel1.Text = "Ready...";
			// The first panel springs to take the leftover width, and the second sizes itself to
			// its own text.
			statusBarPanel1.AutoSize = StatusBarPanelAutoSize.Spring;
			statusBarPanel2.BorderStyle = StatusBarPanelBorderStyle.Raised;
			// The time and date are read once while the form is built, so they are not refreshed
			// while the window stays open.
			statusBarPanel2.ToolTipText = DateTime.Now.ToShortTimeString();
			statusBarPanel2.Text = DateTime.Today.ToLongDateString();
			statusBarPanel2.AutoSize = StatusBarPanelAutoSize.Contents;
			// Display the StatusBarPanels
			objStatusBar.ShowPanels = true;

			// Add StatusBarPanels to the StatusBar
			objStatusBar.Panels.Add(statusBarPanel1);
			objStatusBar.Panels.Add(statusBarPanel2);

			// Place the StatusBar on the form
			this.Controls.Add(objStatusBar);
		}

		private void Button7_Click(object sender, System.EventArgs e)
		{
			System.IO.Stream myStream ;
			// A fresh dialog is built on each click, so the settings below apply every time and
			// nothing carries over from an earlier use.
			OpenFileDialog openFileDialog1 = new OpenFileDialog();

			openFileDialog1.InitialDirectory = "c:\\" ;
			openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*" ;
			// FilterIndex counts from 1, so 2 selects the second pair in the filter string, All
			// files (*.*).
			openFileDialog1.FilterIndex = 2 ;
			// RestoreDirectory puts the process's current directory back after the dialog closes,
			// whatever folder the user browsed to.
			openFileDialog1.RestoreDirectory = true ;

			if(openFileDialog1.ShowDialog() == DialogResult.OK)
			{
				// OpenFile opens the chosen file for reading. The stream is then closed right away
				// without reading any data.
				myStream = openFileDialog1.OpenFile();
				if(myStream != null)
				myStream.Close();
			}
		}
	}
}
