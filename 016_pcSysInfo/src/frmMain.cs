using Microsoft.VisualBasic;
using pcSysInfo.My;
using System;
using System.Drawing;
using System.IO;
using System.Text;
using System.Windows.Forms;

namespace pcSysInfo
{
	/// <summary>
	/// The system properties window; its 환경 변수 button opens frmP3Ver, which keeps its record in the
	/// button's Tag. As the VB tools' mdiMain, it reads the candidate file at start (record 0 into the Tag),
	/// and it saves the record as the answer when it closes.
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
			Load += frmMain_Load;
			FormClosing += frmMain_FormClosing;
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

		private void frmMain_Load(object sender, EventArgs e)
		{
			if (!File.Exists(modName.pDirUserInfo + modName.pFileUserInfo))
			{
				MessageBox.Show("수험자 정보가 없습니다. 더이상 진행할 수 없습니다.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				Close();
				return;
			}
			// UTF-8 with a byte-order mark, else EUC-KR; line 1 the header, then the answers key␐value.
			using (TextReader Tr = new StreamReader(modName.pDirUserInfo + modName.pFileUserInfo, Encoding.GetEncoding("euc-kr")))
			{
				string[] WInfo = Strings.Split(Tr.ReadLine(), "\u0010");
				if (WInfo.Length > 1)
				{
					modName.pUserInfo = WInfo;
					modName.pExamID = WInfo[1];
					modName.pUseTime = (long)Conversion.Val(WInfo[4]);
					modName.pExamType = WInfo[5];
				}
				string lstrText;
				while ((lstrText = Tr.ReadLine()) != null)
				{
					string[] WQ = Strings.Split(lstrText, "\u0010");
					if (WQ.Length > 1 && WQ[0] == "0")
					{
						btnP3Var.Tag = modName.DeTagCheck(WQ[1]);
					}
				}
			}
		}

		// The Tag holds a record once the dialog has confirmed one or userinfo.inf has handed one back; without one nothing is written.
		private void frmMain_FormClosing(object sender, FormClosingEventArgs e)
		{
			if (btnP3Var.Tag != null)
			{
				modName.funWriteAnswer("0\u0010" + btnP3Var.Tag);
			}
		}

		private void btnP3Var_Click(object sender, EventArgs e)
		{
			MyProject.Forms.frmP3Ver.ShowDialog(this);
			// frmP3Ver reads the record in its Load, so the next opening gets a new instance.
			MyProject.Forms.frmP3Ver.Dispose();
		}
	}
}
