/*
 * Drives frmMain, frmP3Ver and its two editors through the Dialogs helper. Each test writes a
 * fresh candidate file, queues one step per modal dialog it expects, then opens the dialogs.
 * Values are captured into locals inside the steps and asserted only after Dialogs.Run returns.
 * Steps must be queued before the click that opens a dialog, because ShowDialog blocks until the
 * queued step closes it.
 */
using pcSysInfo;
using pcSysInfo.My;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Xunit;

namespace PcSysInfoTests
{
	public class FrmP3VerTests
	{
		private const string Head = "홍길동\u0010E100\u0010제 1회 모의시험\u001007\u0010120\u0010pcSysInfo\u0010";

		/// <summary>The candidate file as dorteTro writes it: the header (and the question), then earlier answers.</summary>
		private static void UserInfo(params string[] answers)
		{
			// Removing every earlier answer file keeps funWriteAnswer from asking to overwrite.
			// That question would be a message box with no queued step to answer it.
			if (Directory.Exists("c:\\icqatest\\")) Directory.Delete("c:\\icqatest\\", true);
			Directory.CreateDirectory("c:\\icqatest\\userdata\\");
			Directory.CreateDirectory("c:\\icqatest\\userinfo\\");
			File.WriteAllLines("c:\\icqatest\\userinfo\\userinfo.inf", new[] { Head + "문제 내용" }.Concat(answers), new UTF8Encoding(true));
		}

		/// <summary>
		/// xUnit builds a new instance for each test, so every test starts with no earlier answers
		/// and no recorded messages.
		/// </summary>
		public FrmP3VerTests()
		{
			UserInfo();
			Dialogs.Messages.Clear();
		}

		private static string[] Rows(ListView list) =>
			list.Items.Cast<ListViewItem>().Select(i => i.SubItems[0].Text + "=" + i.SubItems[1].Text).ToArray();

		private static void Edit<T>(string name, string value) where T : frmP3VerNew
		{
			Dialogs.Then<T>(f => { f.txtName.Text = name; f.txtValue.Text = value; f.btnOk.PerformClick(); });
		}

		[Fact]
		public void TheRecordHandedBackIsShownAndTheChangedOneIsSavedOnClose()
		{
			// frmMain applies DeTagCheck to the record, so A&#44;B is shown as A,B. On saving,
			// TagCheck turns the comma back into &#44;, and the names and values are joined with
			// '|'.
			UserInfo("0\u0010환경 변수\u0011A&#44;B\u00111\u0011\u0011");
			string[] shown = null;
			Dialogs.Run(() =>
			{
				Dialogs.Then<frmP3Ver>(f => { shown = Rows(f.lvVer); f.btnNew.PerformClick(); });
				Edit<frmP3VerNew1>("C", "3");
				Dialogs.Then<frmP3Ver>(f => f.btnOk.PerformClick());
				MyProject.Forms.frmMain.Show();
				MyProject.Forms.frmMain.btnP3Var.PerformClick();
				// Closing raises FormClosing, which writes the Tag as the answer file.
				MyProject.Forms.frmMain.Close();
			});
			Assert.Equal(new[] { "A,B=1" }, shown);
			Assert.Equal(new[] { Head, "0\u0010환경 변수\u0011A&#44;B|C\u00111|3\u0011\u0011" }, File.ReadAllLines("c:\\icqatest\\userdata\\E100_07.ans"));
		}

		[Fact]
		public void NoCandidateFileEndsTheTool()
		{
			File.Delete("c:\\icqatest\\userinfo\\userinfo.inf");
			Dialogs.ThenMessage(DialogResult.OK);
			// Show runs Load at once, so the missing file's message box appears, is answered OK,
			// and Close then disposes the form.
			Dialogs.Run(() => { var f = MyProject.Forms.frmMain; f.Show(); Assert.True(f.IsDisposed); });
			Assert.Equal(new[] { "수험자 정보가 없습니다. 더이상 진행할 수 없습니다." }, Dialogs.Messages);
		}

		[Fact]
		public void UserListAddEditDeleteThenOkIsShownOnReopen()
		{
			string[] shown = null;
			Dialogs.Run(() =>
			{
				Dialogs.Then<frmP3Ver>(f => f.btnNew.PerformClick());
				Edit<frmP3VerNew1>("JAVA_HOME", "c:\\java");
				Dialogs.Then<frmP3Ver>(f => { f.lvVer.Items[0].Selected = true; f.btnEdit.PerformClick(); });
				Edit<frmP3VerNew1>("TEMP", "c:\\temp");
				// The default user list has two rows. Adding one makes three; row 0 is renamed
				// TEMP and row 1 is deleted, which leaves TEMP and JAVA_HOME.
				Dialogs.Then<frmP3Ver>(f => { f.lvVer.SelectedItems.Clear(); f.lvVer.Items[1].Selected = true; f.btnDel.PerformClick(); f.btnOk.PerformClick(); });
				Dialogs.Then<frmP3Ver>(f => { shown = Rows(f.lvVer); f.btnCancel.PerformClick(); });
				MyProject.Forms.frmMain.Show();
				MyProject.Forms.frmMain.btnP3Var.PerformClick();
				// The second click gets a new frmP3Ver, because the first one was disposed, and it
				// shows the saved record.
				MyProject.Forms.frmMain.btnP3Var.PerformClick();
			});
			Assert.Equal(new[] { "TEMP=c:\\temp", "JAVA_HOME=c:\\java" }, shown);
		}

		[Fact]
		public void SystemListAddEditDeleteThenOkWritesTheRecord()
		{
			string record = null;
			string[] sample = null;
			Dialogs.Run(() =>
			{
				Dialogs.Then<frmP3Ver>(f => { sample = Rows(f.lvVer2); f.btnNew2.PerformClick(); });
				Edit<frmP3VerNew2>("PATHEXT", ".COM;.EXE");
				Dialogs.Then<frmP3Ver>(f => { f.lvVer2.Items[0].Selected = true; f.btnEdit2.PerformClick(); });
				Edit<frmP3VerNew2>("ComSpec", "cmd.exe");
				Dialogs.Then<frmP3Ver>(f => { f.lvVer2.SelectedItems.Clear(); f.lvVer2.Items[1].Selected = true; f.btnDel2.PerformClick(); f.btnOk.PerformClick(); });
				MyProject.Forms.frmMain.Show();
				MyProject.Forms.frmMain.btnP3Var.PerformClick();
				record = (string)MyProject.Forms.frmMain.btnP3Var.Tag;
			});
			// Row 0 becomes ComSpec, row 1 is deleted, the untouched defaults follow, and the
			// added row comes last.
			var expected = new[] { "ComSpec=cmd.exe" }.Concat(sample.Skip(2)).Concat(new[] { "PATHEXT=.COM;.EXE" });
			var fields = record.Split('\u0011');
			Assert.Equal(expected, fields[3].Split('|').Zip(fields[4].Split('|'), (n, v) => n + "=" + v));
		}

		[Fact]
		public void CancelKeepsTheOldRecord()
		{
			string[] before = null, after = null;
			Dialogs.Run(() =>
			{
				Dialogs.Then<frmP3Ver>(f => { before = Rows(f.lvVer); f.lvVer.Items[0].Selected = true; f.btnDel.PerformClick(); f.btnCancel.PerformClick(); });
				Dialogs.Then<frmP3Ver>(f => { after = Rows(f.lvVer); f.btnCancel.PerformClick(); });
				MyProject.Forms.frmMain.Show();
				MyProject.Forms.frmMain.btnP3Var.PerformClick();
				// Cancelling stores no record, so with none loaded the Tag stays null.
				Assert.Null(MyProject.Forms.frmMain.btnP3Var.Tag);
				MyProject.Forms.frmMain.btnP3Var.PerformClick();
			});
			Assert.Equal(before, after);
		}

		[Fact]
		public void EditAndDeleteNeedASelectionAndAnEmptyNameIsRefused()
		{
			bool[] states = null;
			int rows = 0;
			Dialogs.Run(() =>
			{
				Dialogs.Then<frmP3Ver>(f =>
				{
					states = new[] { f.btnNew.Enabled, f.btnEdit.Enabled, f.btnDel.Enabled, f.btnEdit2.Enabled };
					f.lvVer.Items[0].Selected = true;
					states = states.Concat(new[] { f.btnEdit.Enabled, f.btnDel.Enabled }).ToArray();
					f.btnNew.PerformClick();
				});
				// A name of only spaces trims to empty and is refused, so the editor stays open
				// for the next step to cancel it.
				Dialogs.Then<frmP3VerNew1>(f => { f.txtName.Text = "  "; f.btnOk.PerformClick(); });
				Dialogs.ThenMessage(DialogResult.OK);
				Dialogs.Then<frmP3VerNew1>(f => f.btnCancel.PerformClick());
				Dialogs.Then<frmP3Ver>(f => { rows = f.lvVer.Items.Count; f.btnCancel.PerformClick(); });
				MyProject.Forms.frmMain.Show();
				MyProject.Forms.frmMain.btnP3Var.PerformClick();
			});
			Assert.Equal(new[] { true, false, false, false, true, true }, states);
			Assert.Equal(new[] { "변수 이름을 입력하십시오." }, Dialogs.Messages);
			Assert.Equal(2, rows);
		}
	}
}
