using pcSysInfo.My;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace pcSysInfo
{
	/// <summary>
	/// The name/value editor of one of frmP3Ver's lists: it starts from pP3Name/pP3Value, and 확인 with a
	/// name adds a row to the list (pP3Mode 0) or changes its selected row (pP3Mode 1).
	/// </summary>
	public abstract class frmP3VerNew : Form
	{
		internal Label lblName;
		internal Label lblValue;
		internal TextBox txtName;
		internal TextBox txtValue;
		internal Button btnOk;
		internal Button btnCancel;
		private readonly string vKind;

		protected frmP3VerNew(string kind)
		{
			vKind = kind;
			lblName = new Label();
			lblValue = new Label();
			txtName = new TextBox();
			txtValue = new TextBox();
			btnOk = new Button();
			btnCancel = new Button();
			SuspendLayout();
			lblName.Location = new Point(12, 18);
			lblName.Size = new Size(90, 12);
			lblName.Text = "변수 이름(N):";
			lblValue.Location = new Point(12, 48);
			lblValue.Size = new Size(90, 12);
			lblValue.Text = "변수 값(V):";
			txtName.Location = new Point(105, 14);
			txtName.Size = new Size(245, 21);
			txtName.TabIndex = 0;
			txtValue.Location = new Point(105, 44);
			txtValue.Size = new Size(245, 21);
			txtValue.TabIndex = 1;
			btnOk.Location = new Point(194, 80);
			btnOk.Size = new Size(75, 23);
			btnOk.TabIndex = 2;
			btnOk.Text = "확인";
			btnOk.Click += btnOk_Click;
			btnCancel.DialogResult = DialogResult.Cancel;
			btnCancel.Location = new Point(275, 80);
			btnCancel.Size = new Size(75, 23);
			btnCancel.TabIndex = 3;
			btnCancel.Text = "취소";
			AcceptButton = btnOk;
			CancelButton = btnCancel;
			AutoScaleDimensions = new SizeF(7f, 12f);
			AutoScaleMode = AutoScaleMode.Font;
			ClientSize = new Size(362, 115);
			Controls.AddRange(new Control[] { lblName, lblValue, txtName, txtValue, btnOk, btnCancel });
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			ShowInTaskbar = false;
			StartPosition = FormStartPosition.CenterParent;
			ResumeLayout(false);
		}

		/// <summary>The list this editor writes to.</summary>
		protected abstract ListView Target { get; }

		protected override void OnLoad(EventArgs e)
		{
			base.OnLoad(e);
			Text = (modName.pP3Mode == 0 ? "새 " : "") + vKind + (modName.pP3Mode == 0 ? "" : " 편집");
			txtName.Text = modName.pP3Name;
			txtValue.Text = modName.pP3Value;
		}

		// As the sibling dialogs do: a closed editor is disposed, so the next one loads afresh.
		protected override void OnFormClosed(FormClosedEventArgs e)
		{
			base.OnFormClosed(e);
			Dispose();
		}

		private void btnOk_Click(object sender, EventArgs e)
		{
			string name = txtName.Text.Trim();
			if (name == "")
			{
				MessageBox.Show("변수 이름을 입력하십시오.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				txtName.Focus();
				return;
			}
			if (modName.pP3Mode == 0)
			{
				Target.Items.Add(new ListViewItem(new[] { name, txtValue.Text }));
			}
			else
			{
				ListViewItem row = Target.SelectedItems[0];
				row.SubItems[0].Text = name;
				row.SubItems[1].Text = txtValue.Text;
			}
			DialogResult = DialogResult.OK;
		}
	}

	/// <summary>The editor of the user variables (frmP3Ver.lvVer).</summary>
	public class frmP3VerNew1 : frmP3VerNew
	{
		public frmP3VerNew1() : base("사용자 변수") { Name = "frmP3VerNew1"; }

		protected override ListView Target => MyProject.Forms.frmP3Ver.lvVer;
	}

	/// <summary>The editor of the system variables (frmP3Ver.lvVer2).</summary>
	public class frmP3VerNew2 : frmP3VerNew
	{
		public frmP3VerNew2() : base("시스템 변수") { Name = "frmP3VerNew2"; }

		protected override ListView Target => MyProject.Forms.frmP3Ver.lvVer2;
	}
}
