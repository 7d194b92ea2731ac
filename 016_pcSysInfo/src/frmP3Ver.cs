using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using pcSysInfo.My;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace pcSysInfo
{
	[DesignerGenerated]
	public class frmP3Ver : Form
	{
		/// <summary>
		/// Disposed together with the form in Dispose, but only when it is not null.
		/// </summary>
		private IContainer components;

		[AccessedThroughProperty("groupA")]
		private GroupBox _groupA;

		[AccessedThroughProperty("groupB")]
		private GroupBox _groupB;

		[AccessedThroughProperty("btnCancel")]
		private Button _btnCancel;

		[AccessedThroughProperty("btnOk")]
		private Button _btnOk;

		[AccessedThroughProperty("btnDel")]
		private Button _btnDel;

		[AccessedThroughProperty("btnEdit")]
		private Button _btnEdit;

		[AccessedThroughProperty("btnNew")]
		private Button _btnNew;

		[AccessedThroughProperty("lvVer")]
		private ListView _lvVer;

		[AccessedThroughProperty("colName1")]
		private ColumnHeader _colName1;

		[AccessedThroughProperty("colValue1")]
		private ColumnHeader _colValue1;

		[AccessedThroughProperty("btnDel2")]
		private Button _btnDel2;

		[AccessedThroughProperty("btnEdit2")]
		private Button _btnEdit2;

		[AccessedThroughProperty("btnNew2")]
		private Button _btnNew2;

		[AccessedThroughProperty("lvVer2")]
		private ListView _lvVer2;

		[AccessedThroughProperty("colName2")]
		private ColumnHeader _colName2;

		[AccessedThroughProperty("colValue2")]
		private ColumnHeader _colValue2;

		internal virtual GroupBox groupA
		{
			[DebuggerNonUserCode]
			get
			{
				return _groupA;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_groupA = value;
			}
		}

		internal virtual GroupBox groupB
		{
			[DebuggerNonUserCode]
			get
			{
				return _groupB;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_groupB = value;
			}
		}

		internal virtual Button btnCancel
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnCancel;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Each wired setter detaches the handler from the control being replaced and
				// attaches it to the new one. This means the assignments in InitializeComponent
				// are what hook up the Click events, and a replaced control stops calling
				// btnCancel_Click.
				EventHandler value2 = btnCancel_Click;
				if (_btnCancel != null)
				{
					_btnCancel.Click -= value2;
				}
				_btnCancel = value;
				if (_btnCancel != null)
				{
					_btnCancel.Click += value2;
				}
			}
		}

		internal virtual Button btnOk
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnOk;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnOk_Click;
				if (_btnOk != null)
				{
					_btnOk.Click -= value2;
				}
				_btnOk = value;
				if (_btnOk != null)
				{
					_btnOk.Click += value2;
				}
			}
		}

		internal virtual Button btnDel
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnDel;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnDel_Click;
				if (_btnDel != null)
				{
					_btnDel.Click -= value2;
				}
				_btnDel = value;
				if (_btnDel != null)
				{
					_btnDel.Click += value2;
				}
			}
		}

		internal virtual Button btnEdit
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnEdit;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnEdit_Click;
				if (_btnEdit != null)
				{
					_btnEdit.Click -= value2;
				}
				_btnEdit = value;
				if (_btnEdit != null)
				{
					_btnEdit.Click += value2;
				}
			}
		}

		internal virtual Button btnNew
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnNew;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnNew_Click;
				if (_btnNew != null)
				{
					_btnNew.Click -= value2;
				}
				_btnNew = value;
				if (_btnNew != null)
				{
					_btnNew.Click += value2;
				}
			}
		}

		internal virtual ListView lvVer
		{
			[DebuggerNonUserCode]
			get
			{
				return _lvVer;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Uses the same swap as the button setters, but for SelectedIndexChanged, which
				// drives the Edit and Delete enabling for the first list.
				EventHandler value2 = lvVer_SelectedIndexChanged;
				if (_lvVer != null)
				{
					_lvVer.SelectedIndexChanged -= value2;
				}
				_lvVer = value;
				if (_lvVer != null)
				{
					_lvVer.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual ColumnHeader colName1
		{
			[DebuggerNonUserCode]
			get
			{
				return _colName1;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colName1 = value;
			}
		}

		internal virtual ColumnHeader colValue1
		{
			[DebuggerNonUserCode]
			get
			{
				return _colValue1;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colValue1 = value;
			}
		}

		internal virtual Button btnDel2
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnDel2;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnDel2_Click;
				if (_btnDel2 != null)
				{
					_btnDel2.Click -= value2;
				}
				_btnDel2 = value;
				if (_btnDel2 != null)
				{
					_btnDel2.Click += value2;
				}
			}
		}

		internal virtual Button btnEdit2
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnEdit2;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnEdit2_Click;
				if (_btnEdit2 != null)
				{
					_btnEdit2.Click -= value2;
				}
				_btnEdit2 = value;
				if (_btnEdit2 != null)
				{
					_btnEdit2.Click += value2;
				}
			}
		}

		internal virtual Button btnNew2
		{
			[DebuggerNonUserCode]
			get
			{
				return _btnNew2;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnNew2_Click;
				if (_btnNew2 != null)
				{
					_btnNew2.Click -= value2;
				}
				_btnNew2 = value;
				if (_btnNew2 != null)
				{
					_btnNew2.Click += value2;
				}
			}
		}

		internal virtual ListView lvVer2
		{
			[DebuggerNonUserCode]
			get
			{
				return _lvVer2;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lvVer2_SelectedIndexChanged;
				if (_lvVer2 != null)
				{
					_lvVer2.SelectedIndexChanged -= value2;
				}
				_lvVer2 = value;
				if (_lvVer2 != null)
				{
					_lvVer2.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual ColumnHeader colName2
		{
			[DebuggerNonUserCode]
			get
			{
				return _colName2;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colName2 = value;
			}
		}

		internal virtual ColumnHeader colValue2
		{
			[DebuggerNonUserCode]
			get
			{
				return _colValue2;
			}
			[DebuggerNonUserCode]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colValue2 = value;
			}
		}

		[DebuggerNonUserCode]
		public frmP3Ver()
		{
			// Load is hooked before InitializeComponent runs, and the control assignments inside
			// it wire the button and list handlers through the property setters.
			Load += frmP3Ver_Load;
			InitializeComponent();
		}

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			// base.Dispose sits in finally, so the form itself is still released if disposing the
			// component container throws.
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		/// <summary>
		/// Builds the dialog layout with sample rows in both lists. Those rows remain only when
		/// frmP3Ver_Load finds no usable Tag string. New, Edit and Delete start disabled until
		/// subbtnCheck runs during Load.
		/// </summary>
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			ListViewItem listViewItem = new ListViewItem(new string[2]
			{
				"TEMP",
				"%USERPROFILE%\\AppData\\Local\\Temp"
			}, -1);
			ListViewItem listViewItem2 = new ListViewItem(new string[2]
			{
				"TMP",
				"%USERPROFILE%\\AppData\\Local\\Temp"
			}, -1);
			ListViewItem listViewItem3 = new ListViewItem(new string[2]
			{
				"ComSpec",
				"%SystemRoot%\\system32\\cmd.exe"
			}, -1);
			ListViewItem listViewItem4 = new ListViewItem(new string[2]
			{
				"FP_NO_HOST_CHECK",
				"NO"
			}, -1);
			ListViewItem listViewItem5 = new ListViewItem(new string[2]
			{
				"NUMBER_OF_PROCESSORS",
				"2"
			}, -1);
			ListViewItem listViewItem6 = new ListViewItem(new string[2]
			{
				"OS",
				"Windows_NT"
			}, -1);
			ListViewItem listViewItem7 = new ListViewItem(new string[2]
			{
				"Path",
				"%SystemRoot%\\system32;%SystemRoot%;%SystemRoot%\\System32\\Wbem;%SYSTEMROOT%\\System32\\WindowsPowerShell\\v1.0\\;c:\\Program Files (x86)\\Microsoft SQL Server\\90\\Tools\\binn\\"
			}, -1);
			ListViewItem listViewItem8 = new ListViewItem(new string[2]
			{
				"PATHEXT",
				".COM;.EXE;.BAT;.CMD;.VBS;.VBE;.JS;.JSE;.WSF;.WSH;.MSC"
			}, -1);
			ListViewItem listViewItem9 = new ListViewItem(new string[2]
			{
				"PROCESSOR_ARCHITECTURE",
				"AMD64"
			}, -1);
			ListViewItem listViewItem10 = new ListViewItem(new string[2]
			{
				"PROCESSOR_IDENTIFIER",
				"AMD64 Family 15 Model 67 Stepping 3, AuthenticAMD"
			}, -1);
			ListViewItem listViewItem11 = new ListViewItem(new string[2]
			{
				"PROCESSOR_LEVEL",
				"15"
			}, -1);
			ListViewItem listViewItem12 = new ListViewItem(new string[2]
			{
				"PROCESSOR_REVISION",
				"4303"
			}, -1);
			ListViewItem listViewItem13 = new ListViewItem(new string[2]
			{
				"PSModulePath",
				"%SystemRoot%\\system32\\WindowsPowerShell\\v1.0\\Modules\\"
			}, -1);
			ListViewItem listViewItem14 = new ListViewItem(new string[2]
			{
				"TEMP",
				"%SystemRoot%\\TEMP"
			}, -1);
			ListViewItem listViewItem15 = new ListViewItem(new string[2]
			{
				"TMP",
				"%SystemRoot%\\TEMP"
			}, -1);
			ListViewItem listViewItem16 = new ListViewItem(new string[2]
			{
				"USERNAME",
				"SYSTEM"
			}, -1);
			ListViewItem listViewItem17 = new ListViewItem(new string[2]
			{
				"windir",
				"%SystemRoot%"
			}, -1);
			ListViewItem listViewItem18 = new ListViewItem(new string[2]
			{
				"windows_tracing_flags",
				"3"
			}, -1);
			ListViewItem listViewItem19 = new ListViewItem(new string[2]
			{
				"windows_tracing_logfile",
				"C:\\BVTBin\\Tests\\installpackage\\csilogfile.log"
			}, -1);
			groupA = new GroupBox();
			btnDel = new Button();
			btnEdit = new Button();
			btnNew = new Button();
			lvVer = new ListView();
			colName1 = new ColumnHeader();
			colValue1 = new ColumnHeader();
			groupB = new GroupBox();
			btnDel2 = new Button();
			btnEdit2 = new Button();
			btnNew2 = new Button();
			lvVer2 = new ListView();
			colName2 = new ColumnHeader();
			colValue2 = new ColumnHeader();
			btnCancel = new Button();
			btnOk = new Button();
			groupA.SuspendLayout();
			groupB.SuspendLayout();
			SuspendLayout();
			groupA.Controls.Add(btnDel);
			groupA.Controls.Add(btnEdit);
			groupA.Controls.Add(btnNew);
			groupA.Controls.Add(lvVer);
			GroupBox obj = groupA;
			Point location = new Point(13, 13);
			obj.Location = location;
			groupA.Name = "groupA";
			GroupBox obj2 = groupA;
			Size size = new Size(455, 163);
			obj2.Size = size;
			groupA.TabIndex = 0;
			groupA.TabStop = false;
			groupA.Text = "사용자 변수(&U)";
			btnDel.Enabled = false;
			Button obj3 = btnDel;
			location = new Point(353, 132);
			obj3.Location = location;
			btnDel.Name = "btnDel";
			Button obj4 = btnDel;
			size = new Size(86, 23);
			obj4.Size = size;
			btnDel.TabIndex = 17;
			btnDel.Text = "삭제(&D)";
			btnDel.UseVisualStyleBackColor = true;
			btnEdit.Enabled = false;
			Button obj5 = btnEdit;
			location = new Point(261, 132);
			obj5.Location = location;
			btnEdit.Name = "btnEdit";
			Button obj6 = btnEdit;
			size = new Size(86, 23);
			obj6.Size = size;
			btnEdit.TabIndex = 16;
			btnEdit.Text = "편집(&E)...";
			btnEdit.UseVisualStyleBackColor = true;
			btnNew.Enabled = false;
			Button obj7 = btnNew;
			location = new Point(147, 132);
			obj7.Location = location;
			btnNew.Name = "btnNew";
			Button obj8 = btnNew;
			size = new Size(108, 23);
			obj8.Size = size;
			btnNew.TabIndex = 15;
			btnNew.Text = "새로 만들기(&N)...";
			btnNew.UseVisualStyleBackColor = true;
			lvVer.Columns.AddRange(new ColumnHeader[2]
			{
				colName1,
				colValue1
			});
			lvVer.Items.AddRange(new ListViewItem[2]
			{
				listViewItem,
				listViewItem2
			});
			ListView obj9 = lvVer;
			location = new Point(16, 20);
			obj9.Location = location;
			lvVer.Name = "lvVer";
			ListView obj10 = lvVer;
			size = new Size(423, 104);
			obj10.Size = size;
			lvVer.TabIndex = 14;
			lvVer.UseCompatibleStateImageBehavior = false;
			lvVer.View = View.Details;
			colName1.Text = "변수";
			colName1.Width = 150;
			colValue1.Text = "값";
			colValue1.Width = 250;
			groupB.Controls.Add(btnDel2);
			groupB.Controls.Add(btnEdit2);
			groupB.Controls.Add(btnNew2);
			groupB.Controls.Add(lvVer2);
			GroupBox obj11 = groupB;
			location = new Point(13, 182);
			obj11.Location = location;
			groupB.Name = "groupB";
			GroupBox obj12 = groupB;
			size = new Size(455, 164);
			obj12.Size = size;
			groupB.TabIndex = 1;
			groupB.TabStop = false;
			groupB.Text = "시스템 변수(&S)";
			btnDel2.Enabled = false;
			Button obj13 = btnDel2;
			location = new Point(353, 132);
			obj13.Location = location;
			btnDel2.Name = "btnDel2";
			Button obj14 = btnDel2;
			size = new Size(86, 23);
			obj14.Size = size;
			btnDel2.TabIndex = 21;
			btnDel2.Text = "삭제(&D)";
			btnDel2.UseVisualStyleBackColor = true;
			btnEdit2.Enabled = false;
			Button obj15 = btnEdit2;
			location = new Point(261, 132);
			obj15.Location = location;
			btnEdit2.Name = "btnEdit2";
			Button obj16 = btnEdit2;
			size = new Size(86, 23);
			obj16.Size = size;
			btnEdit2.TabIndex = 20;
			btnEdit2.Text = "편집(&E)...";
			btnEdit2.UseVisualStyleBackColor = true;
			btnNew2.Enabled = false;
			Button obj17 = btnNew2;
			location = new Point(147, 132);
			obj17.Location = location;
			btnNew2.Name = "btnNew2";
			Button obj18 = btnNew2;
			size = new Size(108, 23);
			obj18.Size = size;
			btnNew2.TabIndex = 19;
			btnNew2.Text = "새로 만들기(&N)...";
			btnNew2.UseVisualStyleBackColor = true;
			lvVer2.Columns.AddRange(new ColumnHeader[2]
			{
				colName2,
				colValue2
			});
			lvVer2.Items.AddRange(new ListViewItem[17]
			{
				listViewItem3,
				listViewItem4,
				listViewItem5,
				listViewItem6,
				listViewItem7,
				listViewItem8,
				listViewItem9,
				listViewItem10,
				listViewItem11,
				listViewItem12,
				listViewItem13,
				listViewItem14,
				listViewItem15,
				listViewItem16,
				listViewItem17,
				listViewItem18,
				listViewItem19
			});
			ListView obj19 = lvVer2;
			location = new Point(16, 20);
			obj19.Location = location;
			lvVer2.Name = "lvVer2";
			ListView obj20 = lvVer2;
			size = new Size(423, 104);
			obj20.Size = size;
			lvVer2.TabIndex = 18;
			lvVer2.UseCompatibleStateImageBehavior = false;
			lvVer2.View = View.Details;
			colName2.Text = "변수";
			colName2.Width = 150;
			colValue2.Text = "값";
			colValue2.Width = 250;
			Button obj21 = btnCancel;
			location = new Point(393, 359);
			obj21.Location = location;
			btnCancel.Name = "btnCancel";
			Button obj22 = btnCancel;
			size = new Size(75, 23);
			obj22.Size = size;
			btnCancel.TabIndex = 11;
			btnCancel.Text = "취소";
			btnCancel.UseVisualStyleBackColor = true;
			Button obj23 = btnOk;
			location = new Point(312, 359);
			obj23.Location = location;
			btnOk.Name = "btnOk";
			Button obj24 = btnOk;
			size = new Size(75, 23);
			obj24.Size = size;
			btnOk.TabIndex = 10;
			btnOk.Text = "확인";
			btnOk.UseVisualStyleBackColor = true;
			AutoScaleDimensions = new SizeF(7f, 12f);
			AutoScaleMode = AutoScaleMode.Font;
			size = new Size(482, 396);
			ClientSize = size;
			Controls.Add(btnCancel);
			Controls.Add(btnOk);
			Controls.Add(groupB);
			Controls.Add(groupA);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "frmP3Ver";
			StartPosition = FormStartPosition.CenterParent;
			Text = "환경 변수";
			groupA.ResumeLayout(false);
			groupB.ResumeLayout(false);
			ResumeLayout(false);
		}

		private void frmP3Ver_Load(object sender, EventArgs e)
		{
			// The Tag string is the only input. An empty one leaves the designer rows in place and
			// only refreshes the buttons.
			string text = Conversions.ToString(MyProject.Forms.frmMain.btnP3Var.Tag);
			string[] array = new string[2];
			if (Operators.CompareString(text, "", TextCompare: false) != 0)
			{
				// Field 0 is a label. Names and values travel as parallel pipe-separated lists
				// that are paired by index.
				string[] array2 = Strings.Split(text, "\u0011");
				if (array2.Length > 1)
				{
					// Clearing happens only when the string has more than one field, so the
					// designer rows are replaced rather than appended to.
					lvVer.Items.Clear();
					lvVer2.Items.Clear();
					string[] array3 = Strings.Split(array2[1], "|");
					string[] array4 = Strings.Split(array2[2], "|");
					int upperBound = array3.Length;
					if (upperBound > 0)
					{
						int num = 0;
						int upperBound2 = upperBound - 1;
						for (int index = num; index <= upperBound2; index = checked(index + 1))
						{
							// A row with an empty name ends the list. For example, an empty names
							// field splits into one empty element, so the loop stops at once and
							// the list stays empty.
							if (Operators.CompareString(array3[index], "", TextCompare: false) == 0)
							{
								break;
							}
							array[0] = array3[index];
							// The value is taken at the same index as its name, so the length of
							// the names list decides how many rows are read.
							array[1] = array4[index];
							ListViewItem value = new ListViewItem(array);
							lvVer.Items.Add(value);
						}
					}
					array3 = Strings.Split(array2[3], "|");
					array4 = Strings.Split(array2[4], "|");
					upperBound = array3.Length;
					if (upperBound > 0)
					{
						int num2 = 0;
						int upperBound3 = upperBound - 1;
						for (int index2 = num2; index2 <= upperBound3; index2 = checked(index2 + 1))
						{
							if (Operators.CompareString(array3[index2], "", TextCompare: false) == 0)
							{
								break;
							}
							array[0] = array3[index2];
							array[1] = array4[index2];
							ListViewItem value2 = new ListViewItem(array);
							lvVer2.Items.Add(value2);
						}
					}
				}
			}
			// Runs whether or not the lists were reloaded, so the button states match whatever
			// rows are now shown.
			subbtnCheck();
		}

		/// <summary>
		/// Always enables New for each list. Edit and Delete are enabled only when that list has
		/// rows and at least one of them is selected. The same rules are repeated in the two
		/// SelectedIndexChanged handlers.
		/// </summary>
		private void subbtnCheck()
		{
			if (lvVer.Items.Count < 1)
			{
				btnNew.Enabled = true;
				btnEdit.Enabled = false;
				btnDel.Enabled = false;
			}
			else
			{
				btnNew.Enabled = true;
				if (lvVer.SelectedItems.Count < 1)
				{
					btnEdit.Enabled = false;
					btnDel.Enabled = false;
				}
				else
				{
					btnEdit.Enabled = true;
					btnDel.Enabled = true;
				}
			}
			if (lvVer2.Items.Count < 1)
			{
				btnNew2.Enabled = true;
				btnEdit2.Enabled = false;
				btnDel2.Enabled = false;
				return;
			}
			btnNew2.Enabled = true;
			if (lvVer2.SelectedItems.Count < 1)
			{
				btnEdit2.Enabled = false;
				btnDel2.Enabled = false;
			}
			else
			{
				btnEdit2.Enabled = true;
				btnDel2.Enabled = true;
			}
		}

		/// <summary>
		/// Serialises both lists back into the same layout that frmP3Ver_Load reads, so opening the
		/// dialog again shows the rows saved here.
		/// </summary>
		private void btnOk_Click(object sender, EventArgs e)
		{
			string text = "";
			string text2 = "";
			string text3 = "";
			string text4 = "";
			string text5 = "";
			int count = lvVer.Items.Count;
			if (count > 0)
			{
				int num = 0;
				int num2 = count - 1;
				for (int i = num; i <= num2; i = checked(i + 1))
				{
					text2 = text2 + lvVer.Items[i].SubItems[0].Text + "|";
					text3 = text3 + lvVer.Items[i].SubItems[1].Text + "|";
				}
				// Drops the trailing pipe, so names A and B build "A|B|" and become "A|B". An
				// empty list skips this step and leaves the field empty.
				text2 = Strings.Left(text2, checked(Strings.Len(text2) - 1));
				text3 = Strings.Left(text3, checked(Strings.Len(text3) - 1));
			}
			count = lvVer2.Items.Count;
			if (count > 0)
			{
				int num3 = 0;
				int num4 = count - 1;
				for (int j = num3; j <= num4; j = checked(j + 1))
				{
					text4 = text4 + lvVer2.Items[j].SubItems[0].Text + "|";
					text5 = text5 + lvVer2.Items[j].SubItems[1].Text + "|";
				}
				text4 = Strings.Left(text4, checked(Strings.Len(text4) - 1));
				text5 = Strings.Left(text5, checked(Strings.Len(text5) - 1));
			}
			text = "환경 변수\u0011" + text2 + "\u0011" + text3 + "\u0011" + text4 + "\u0011" + text5;
			MyProject.Forms.frmMain.btnP3Var.Tag = text;
			// When the form is shown with ShowDialog, setting DialogResult closes it and reports
			// OK to the caller.
			base.DialogResult = DialogResult.OK;
		}

		private void btnCancel_Click(object sender, EventArgs e)
		{
			// Closes a dialog shown with ShowDialog without touching the Tag, so the stored string
			// keeps its previous content.
			base.DialogResult = DialogResult.Cancel;
		}

		private void btnNew_Click(object sender, EventArgs e)
		{
			// Sets mode 0 with an empty name and value in the shared modName fields before
			// frmP3VerNew1 is shown. Edit sets mode 1 with the selected pair instead.
			modName.pP3Mode = 0;
			modName.pP3Name = "";
			modName.pP3Value = "";
			DialogResult type = MyProject.Forms.frmP3VerNew1.ShowDialog(this);
		}

		private void btnEdit_Click(object sender, EventArgs e)
		{
			if (lvVer.Items.Count >= 1 && lvVer.SelectedItems.Count >= 1)
			{
				modName.pP3Mode = 1;
				// Only the first selected row is passed on, even if several rows are selected.
				modName.pP3Name = lvVer.SelectedItems[0].SubItems[0].Text;
				modName.pP3Value = lvVer.SelectedItems[0].SubItems[1].Text;
				DialogResult type = MyProject.Forms.frmP3VerNew1.ShowDialog(this);
			}
		}

		private void btnDel_Click(object sender, EventArgs e)
		{
			if (lvVer.Items.Count >= 1 && lvVer.SelectedItems.Count >= 1)
			{
				// Removes just the first selected row, and the Tag is not updated until OK is
				// pressed.
				lvVer.SelectedItems[0].Remove();
			}
		}

		private void btnNew2_Click(object sender, EventArgs e)
		{
			// Does the same as btnNew_Click, but opens frmP3VerNew2 for the second list.
			modName.pP3Mode = 0;
			modName.pP3Name = "";
			modName.pP3Value = "";
			DialogResult type = MyProject.Forms.frmP3VerNew2.ShowDialog(this);
		}

		private void btnEdit2_Click(object sender, EventArgs e)
		{
			if (lvVer2.Items.Count >= 1 && lvVer2.SelectedItems.Count >= 1)
			{
				modName.pP3Mode = 1;
				// Only the first selected row of the second list is passed on, under mode 1.
				modName.pP3Name = lvVer2.SelectedItems[0].SubItems[0].Text;
				modName.pP3Value = lvVer2.SelectedItems[0].SubItems[1].Text;
				DialogResult type = MyProject.Forms.frmP3VerNew2.ShowDialog(this);
			}
		}

		private void btnDel2_Click(object sender, EventArgs e)
		{
			if (lvVer2.Items.Count >= 1 && lvVer2.SelectedItems.Count >= 1)
			{
				// Removes just the first selected row of the second list.
				lvVer2.SelectedItems[0].Remove();
			}
		}

		private void lvVer_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Applies the same rule as the first half of subbtnCheck and runs again on each
			// selection change in the first list.
			if (lvVer.Items.Count < 1)
			{
				btnNew.Enabled = true;
				btnEdit.Enabled = false;
				btnDel.Enabled = false;
			}
			else
			{
				btnNew.Enabled = true;
				if (lvVer.SelectedItems.Count < 1)
				{
					btnEdit.Enabled = false;
					btnDel.Enabled = false;
				}
				else
				{
					btnEdit.Enabled = true;
					btnDel.Enabled = true;
				}
			}
		}

		private void lvVer2_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Applies the same rule as the second half of subbtnCheck and runs again on each
			// selection change in the second list.
			if (lvVer2.Items.Count < 1)
			{
				btnNew2.Enabled = true;
				btnEdit2.Enabled = false;
				btnDel2.Enabled = false;
				return;
			}
			btnNew2.Enabled = true;
			if (lvVer2.SelectedItems.Count < 1)
			{
				btnEdit2.Enabled = false;
				btnDel2.Enabled = false;
			}
			else
			{
				btnEdit2.Enabled = true;
				btnDel2.Enabled = true;
			}
		}
	}
}
