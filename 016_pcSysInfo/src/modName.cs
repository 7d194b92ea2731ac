namespace pcSysInfo
{
	/// <summary>What frmP3Ver hands to its name/value editors.</summary>
	internal static class modName
	{
		public static int pP3Mode;    // 0 new, 1 edit
		public static string pP3Name;
		public static string pP3Value;
	}
}
