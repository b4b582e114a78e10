/*
 * Merges two ascending integer arrays into one ascending array and shows all three in labels.
 * Form1_Load fills the fields A and B and lists them in Label1 and Label2. Clicking Button1 runs
 * Button1_Click, which walks both arrays with separate indexes, writes the merged result into C
 * and lists it in Label3. The click handler relies on the load handler having filled A and B
 * first.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;

namespace 合并排序
{
	public class Form1 : Form
	{
		[field: AccessedThroughProperty("Label1")]
		private Label _Label1;
		[field: AccessedThroughProperty("Label3")]
		private Label _Label3;
		[field: AccessedThroughProperty("Label2")]
		private Label _Label2;
		[field: AccessedThroughProperty("Button1")]
		private Button _Button1;
		/// <summary>
		/// A and B are set once on load; C is rebuilt on every click.
		/// </summary>
		private int[] A;
		private int[] B;
		private int[] C;
		/// <summary>
		/// Scratch field that holds the value currently being appended to a label.
		/// </summary>
		private int I;
		private IContainer components;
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
		[STAThread]
		public static void Main()
		{
			Application.Run(new Form1());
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
				// Moves the Click handler from the old button to the new one, so only the current
				// button starts the merge.
				if (_Button1 != null)
					_Button1.Click -= Button1_Click;
				_Button1 = value;
				if (_Button1 != null)
					_Button1.Click += Button1_Click;
			}
		}

		public Form1()
		{
			// Form1_Load fills A and B, which Button1_Click reads.
			Load += Form1_Load;
			InitializeComponent();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
				components.Dispose();
			base.Dispose(disposing);
		}

		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			Label1 = new Label();
			Label2 = new Label();
			Button1 = new Button();
			Label3 = new Label();
			SuspendLayout();
			Label1.BorderStyle = BorderStyle.Fixed3D;
			Label1.Location = new Point(8, 8);
			Label1.Name = "Label1";
			Label1.Size = new Size(328, 32);
			Label1.TabIndex = 0;
			Label1.Text = "Label1";
			Label2.BorderStyle = BorderStyle.Fixed3D;
			Label2.Location = new Point(8, 48);
			Label2.Name = "Label2";
			Label2.Size = new Size(328, 32);
			Label2.TabIndex = 1;
			Label2.Text = "Label2";
			Button1.Location = new Point(8, 88);
			Button1.Name = "Button1";
			Button1.Size = new Size(64, 56);
			Button1.TabIndex = 2;
			Button1.Text = "合并排序";
			Label3.BorderStyle = BorderStyle.Fixed3D;
			Label3.Location = new Point(80, 88);
			Label3.Name = "Label3";
			Label3.Size = new Size(256, 56);
			Label3.TabIndex = 3;
			Label3.Text = "Label3";
			AutoScaleBaseSize = new Size(6, 14);
			ClientSize = new Size(344, 149);
			Controls.AddRange(new Control[4]
			{
				Label3,
				Button1,
				Label2,
				Label1
			});
			Name = "Form1";
			Text = "Form1";
			ResumeLayout(false);
		}

		private void Form1_Load(object sender, EventArgs e)
		{
			// The merge gives a sorted C only because both inputs are already ascending.
			A = new int[6] { 1, 3, 5, 7, 9, 11 };
			B = new int[8] { 2, 4, 6, 8, 10, 12, 14, 16 };
			Label1.Text = "数组A：";
			Label2.Text = "数组B：";
			foreach (int value in A)
			{
				I = value;
				Label1.Text = Label1.Text + Conversions.ToString(I) + Strings.Space(2);
			}
			foreach (int value in B)
			{
				I = value;
				Label2.Text = Label2.Text + Conversions.ToString(I) + Strings.Space(2);
			}
		}

		private void Button1_Click(object sender, EventArgs e)
		{
			// Length - 1 + 1 is just the total length: 6 + 8 = 14 slots.
			C = new int[checked(A.Length + B.Length - 1) + 1];
			int indexA = 0;
			int indexB = 0;
			int indexC = 0;
			while (indexA <= Information.UBound(A) && indexB <= Information.UBound(B))
			{
				// The comparison is strict, so on equal values B's element is placed first.
				if (A[indexA] < B[indexB])
				{
					C[indexC] = A[indexA];
					indexA = checked(indexA + 1);
				}
				else
				{
					C[indexC] = B[indexB];
					indexB = checked(indexB + 1);
				}
				indexC = checked(indexC + 1);
			}
			// Only one tail loop copies anything. After 11 from A is placed, indexA becomes 6 and
			// passes UBound 5, so the next loop copies B's 12, 14 and 16.
			for (; indexA <= Information.UBound(A); indexA = checked(indexA + 1), indexC = checked(indexC + 1))
				C[indexC] = A[indexA];
			for (; indexB <= Information.UBound(B); indexB = checked(indexB + 1), indexC = checked(indexC + 1))
				C[indexC] = B[indexB];
			// Resetting the text keeps repeated clicks from piling up output.
			Label3.Text = "合并后数组C：\r\n";
			foreach (int value in C)
			{
				I = value;
				Label3.Text = Label3.Text + Conversions.ToString(I) + Strings.Space(2);
			}
		}
	}
}
