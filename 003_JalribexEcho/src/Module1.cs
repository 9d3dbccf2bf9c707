namespace JalribexEcho
{
	/// <summary>
	/// Session values shared across the program: the three database connections that INIFileRead
	/// makes, and the temple's data from the first MasterUserEntry row.
	/// </summary>
	internal static class Module1
	{
		public static System.Data.OleDb.OleDbConnection objOleDbconnection;
		public static System.Data.OleDb.OleDbConnection EOleDbconnection;
		public static System.Data.OleDb.OleDbConnection GOleDbconnection;
		public static string ReportsXMLPath = "C:\\JalribexEcho\\bin\\Reports";
		public static string TeraPost;
		public static string TeraAddress;
		public static string Sangou;
		public static string CultShuuha;
		public static string TeraTel;
		public static string JPTeraTel;
		public static string FreeNameSeshu;
	}
}
