/*
 * A Windows Forms window that acts on the directory path typed into TextBox1. Its five buttons can
 * list the path's subdirectories or files in ListBox1, replace the path with its root, report how
 * many subdirectories and files it holds, or delete it. Each handler reads TextBox1.Text afresh
 * and checks Directory.Exists before doing anything else, so the only state the handlers share is
 * the two controls. The Click handlers are hooked up because InitializeComponent assigns the
 * buttons through the properties rather than straight to the fields.
 */
using Microsoft.VisualBasic;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace fileApp2
{
	public class Form1 : Form
	{
		private Button _Button5;
		private Button _Button4;
		private Button _Button1;
		private Button _Button3;
		private ListBox _ListBox1;
		private TextBox _TextBox1;
		private Button _Button2;
		private IContainer components;
		/// <summary>
		/// STAThread puts the UI thread in a single-threaded apartment, which Windows Forms
		/// requires; Application.Run blocks until the form closes.
		/// </summary>
		[STAThread]
		public static void Main()
		{
			Application.Run(new Form1());
		}

		/// <summary>
		/// The setter detaches Button1_Click from the previous button before attaching it to the
		/// new one, so replacing the button never leaves the old one wired or raises the handler
		/// twice.
		/// </summary>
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

		/// <summary>
		/// No event handlers are attached here, so the setter just stores the control.
		/// </summary>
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

		public Form1()
		{
			InitializeComponent();
		}

		/// <summary>
		/// The components container is released only when disposing is true, which means Dispose
		/// was called from code rather than from a finalizer; the base class then disposes the form
		/// itself.
		/// </summary>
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

		//注目: このプロシージャは Windows フォーム デザイナで必要とされます。
		//Windows フォーム デザイナを使用して変更できます。
		//コード エディタを使って変更しないでください。
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.ListBox1 = new ListBox();
			this.TextBox1 = new TextBox();
			this.Button1 = new Button();
			this.Button2 = new Button();
			this.Button3 = new Button();
			this.Button4 = new Button();
			this.Button5 = new Button();
			this.SuspendLayout();
			//
			//ListBox1
			//
			this.ListBox1.ItemHeight = 12;
			this.ListBox1.Location = new Point(8, 16);
			this.ListBox1.Name = "ListBox1";
			this.ListBox1.Size = new Size(200, 220);
			this.ListBox1.TabIndex = 0;
			//
			//TextBox1
			//
			this.TextBox1.Location = new Point(232, 16);
			this.TextBox1.Name = "TextBox1";
			this.TextBox1.Size = new Size(136, 21);
			this.TextBox1.TabIndex = 1;
			this.TextBox1.Text = "";
			//
			//Button1
			//
			this.Button1.Location = new Point(256, 48);
			this.Button1.Name = "Button1";
			this.Button1.Size = new Size(88, 32);
			this.Button1.TabIndex = 2;
			this.Button1.Text = "所有子目录";
			//
			//Button2
			//
			this.Button2.Location = new Point(256, 88);
			this.Button2.Name = "Button2";
			this.Button2.Size = new Size(88, 32);
			this.Button2.TabIndex = 2;
			this.Button2.Text = "所有文件";
			//
			//Button3
			//
			this.Button3.Location = new Point(256, 128);
			this.Button3.Name = "Button3";
			this.Button3.Size = new Size(88, 32);
			this.Button3.TabIndex = 3;
			this.Button3.Text = "返回根目录";
			//
			//Button4
			//
			this.Button4.Location = new Point(256, 168);
			this.Button4.Name = "Button4";
			this.Button4.Size = new Size(88, 32);
			this.Button4.TabIndex = 3;
			this.Button4.Text = "信息报告";
			//
			//Button5
			//
			this.Button5.Location = new Point(256, 208);
			this.Button5.Name = "Button5";
			this.Button5.Size = new Size(88, 32);
			this.Button5.TabIndex = 4;
			this.Button5.Text = "删除该目录";
			//
			//Form1
			//
			this.AutoScaleBaseSize = new Size(6, 14);
			this.ClientSize = new Size(400, 245);
			this.Controls.AddRange(new Control[] {
				this.Button5,
				this.Button3,
				this.Button1,
				this.TextBox1,
				this.ListBox1,
				this.Button2,
				this.Button4
			});
			this.Name = "Form1";
			this.Text = "Form1";
			this.ResumeLayout(false);
		}

		/// <summary>
		/// When the directory exists, this shows a notice and then lists only its immediate
		/// subdirectories, because GetDirectories is not recursive. When it is missing, OK creates
		/// it, along with any missing parents, but leaves the list as it was; Cancel returns at
		/// once.
		/// </summary>
		private void Button1_Click(object sender, EventArgs e)
		{
			string Getdirpath = this.TextBox1.Text;

			if (Directory.Exists(Getdirpath))
			{
				Interaction.MsgBox("该目录存在", MsgBoxStyle.OkOnly, null);
				string[] Getpath = Directory.GetDirectories(Getdirpath);
				// The list is cleared first so it shows only this directory's entries; for
				// example, "C:\a" holding folders b and c yields exactly "C:\a\b" and "C:\a\c".
				this.ListBox1.Items.Clear();
				foreach (string Getpath_Item in Getpath)
				{
					this.ListBox1.Items.Add(Getpath_Item);
				}
			}
			else
			{
				if (Interaction.MsgBox("该目录不存在，是否创建？", MsgBoxStyle.OkCancel, null) == MsgBoxResult.Ok)
				{
					// An empty path cannot be created; the reason is shown instead.
					try
					{
						Directory.CreateDirectory(Getdirpath);
					}
					catch (ArgumentException ex)
					{
						Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
					}
				}
				else
				{
					return;
				}
			}
		}

		/// <summary>
		/// This follows the same flow as Button1_Click but lists the full paths of files directly
		/// inside the directory, without recursing.
		/// </summary>
		private void Button2_Click(object sender, EventArgs e)
		{
			string Getdirpath = this.TextBox1.Text;

			if (Directory.Exists(Getdirpath))
			{
				Interaction.MsgBox("该目录存在", MsgBoxStyle.OkOnly, null);
				string[] Getpath = Directory.GetFiles(Getdirpath);
				this.ListBox1.Items.Clear();
				foreach (string Getpath1 in Getpath)
				{
					this.ListBox1.Items.Add(Getpath1);
				}
			}
			else
			{
				if (Interaction.MsgBox("该目录不存在，是否创建？", MsgBoxStyle.OkCancel, null) == MsgBoxResult.Ok)
				{
					// An empty path cannot be created; the reason is shown instead.
					try
					{
						Directory.CreateDirectory(Getdirpath);
					}
					catch (ArgumentException ex)
					{
						Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
					}
				}
				else
				{
					return;
				}
			}
		}

		/// <summary>
		/// The text box is replaced by the path's root, so "C:\Users\x" becomes "C:\"; the list box
		/// is left untouched.
		/// </summary>
		private void Button3_Click(object sender, EventArgs e)
		{
			string Getdirpath = this.TextBox1.Text;

			if (Directory.Exists(Getdirpath) == true)
			{
				string Getroot = Directory.GetDirectoryRoot(Getdirpath);
				this.TextBox1.Text = Getroot;
			}
			else
			{
				Interaction.MsgBox("该目录不存在", MsgBoxStyle.OkOnly, null);
			}

		}

		private void Button4_Click(object sender, EventArgs e)
		{
			// Both counters start at zero, so an empty directory reports 0 subdirectories and 0
			// files; each loop simply counts the entries in its array.
			int Getdirnum = 0;
			int Getpathnum = 0;
			string Getdirpath = this.TextBox1.Text;

			if (Directory.Exists(Getdirpath) == true)
			{
				string[] Getpathroot = Directory.GetDirectories(Getdirpath);
				foreach (string Getroot_Item in Getpathroot)
				{
					Getdirnum += 1;
				}
				var Getpath = Directory.GetFiles(Getdirpath);
				foreach (string Getpath_Item in Getpath)
				{
					Getpathnum += 1;
				}
				// For example, 3 subdirectories and 5 files produce a single message containing 3
				// and 5.
				Interaction.MsgBox("该目录下总共有" + Getdirnum.ToString() + "个子目录，" + Getpathnum.ToString() + "个文件。", MsgBoxStyle.OkOnly, null);
			}
			else
			{
				Interaction.MsgBox("该目录不存在", MsgBoxStyle.OkOnly, null);
			}
		}

		private void Button5_Click(object sender, EventArgs e)
		{
			string Getdirpath = this.TextBox1.Text;

			if (Directory.Exists(Getdirpath) == true)
			{
				// Only an empty directory is deleted; for any other the reason is shown and it stays.
				try
				{
					// Called without the recursive flag, so the directory itself must be empty.
					Directory.Delete(Getdirpath);
				}
				catch (IOException ex)
				{
					Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
					return;
				}
				// This is reached only after a successful delete, because the catch returns.
				// Clearing both controls keeps the deleted path and its old entries from remaining
				// on screen.
				Interaction.MsgBox("该目录已删除", MsgBoxStyle.OkOnly, null);
				this.TextBox1.Text = "";
				this.ListBox1.Items.Clear();
			}
			else
			{
				Interaction.MsgBox("该目录不存在", MsgBoxStyle.OkOnly, null);
			}
		}

	}

}
