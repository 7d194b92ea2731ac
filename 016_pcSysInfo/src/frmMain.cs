using pcSysInfo.My;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace pcSysInfo
{
	/// <summary>
	/// The system properties window; its 환경 변수 button opens frmP3Ver, which keeps its record in the
	/// button's Tag.
	/// </summary>
	public class frmMain : Form
	{
		internal Button btnP3Var;

		public frmMain()
		{
			btnP3Var = new Button();
			SuspendLayout();
			btnP3Var.Location = new Point(262, 220);
			btnP3Var.Name = "btnP3Var";
			btnP3Var.Size = new Size(110, 23);
			btnP3Var.TabIndex = 0;
			btnP3Var.Text = "환경 변수(N)...";
			btnP3Var.UseVisualStyleBackColor = true;
			btnP3Var.Click += btnP3Var_Click;
			AutoScaleDimensions = new SizeF(7f, 12f);
			AutoScaleMode = AutoScaleMode.Font;
			ClientSize = new Size(384, 261);
			Controls.Add(btnP3Var);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			Name = "frmMain";
			StartPosition = FormStartPosition.CenterScreen;
			Text = "시스템 속성";
			ResumeLayout(false);
		}

		private void btnP3Var_Click(object sender, EventArgs e)
		{
			MyProject.Forms.frmP3Ver.ShowDialog(this);
			// frmP3Ver reads the record in its Load, so the next opening gets a new instance.
			MyProject.Forms.frmP3Ver.Dispose();
		}
	}
}
