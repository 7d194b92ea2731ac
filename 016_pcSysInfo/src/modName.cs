using System.Diagnostics;
using System.IO;
using System.Text;
using System.Windows.Forms;

namespace pcSysInfo
{
	/// <summary>What frmP3Ver hands to its name/value editors; and, as the VB tools' modName, the candidate and the answer file.</summary>
	internal static class modName
	{
		public static int pP3Mode;    // 0 new, 1 edit
		public static string pP3Name;
		public static string pP3Value;
		public static string pDirUserInfo = "c:\\icqatest\\userinfo\\";
		public static string pDirUserData = "c:\\icqatest\\userdata\\";
		public static string pFileUserInfo = "userinfo.inf";
		public static string pAdmin = "A0000000";
		public static long pUseTime;
		public static string pExamID;
		public static string pExamType;
		public static string[] pUserInfo;

		/// <summary>
		/// Writes the answer, c:\icqatest\userdata\&lt;examID&gt;_&lt;NN&gt;.ans, as the VB tools do: asks before
		/// overwriting an earlier answer, then writes the header line and the records (TagCheck'd) in UTF-8, and
		/// opens the file in Notepad for the admin exam ID.
		/// </summary>
		public static bool funWriteAnswer(string vRecords)
		{
			string vSaveFile1 = pExamID + "_" + pUserInfo[3] + ".ans";
			if (File.Exists(pDirUserData + vSaveFile1))
			{
				if (MessageBox.Show("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?\r\n예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", "저장", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) == DialogResult.No)
				{
					return true;
				}
			}
			string vHead = string.Join("\u0010", pUserInfo[0], pUserInfo[1], pUserInfo[2], pUserInfo[3], pUseTime, pExamType, "\r\n");
			using (TextWriter vtWriter = new StreamWriter(pDirUserData + vSaveFile1, false, Encoding.UTF8))
			{
				vtWriter.WriteLine(vHead + TagCheck(vRecords));
			}
			if (pExamID == pAdmin)
			{
				Process.Start("notepad.exe", pDirUserData + vSaveFile1);
			}
			return true;
		}

		/// <summary>Escapes the characters that the answer files must not hold; &amp; first, so later escapes stay intact.</summary>
		public static string TagCheck(string strT)
		{
			if (string.IsNullOrEmpty(strT))
			{
				return "";
			}
			return strT.Replace("&", "&amp;").Replace("'", "&#39;").Replace(",", "&#44;").Replace("\"", "&#34;")
				.Replace("<script>", "").Replace("</script>", "").Replace("<", "&lt;").Replace(">", "&gt;");
		}

		/// <summary>Undoes TagCheck (and dorteTro's &amp;#46; for a full stop); &amp;amp; last, so a literal entity stays literal.</summary>
		public static string DeTagCheck(string strT)
		{
			if (string.IsNullOrEmpty(strT))
			{
				return "";
			}
			return strT.Replace("&#39;", "'").Replace("&#44;", ",").Replace("&#46;", ".")
				.Replace("&#34;", "\"").Replace("&lt;", "<").Replace("&gt;", ">").Replace("&amp;", "&");
		}
	}
}
