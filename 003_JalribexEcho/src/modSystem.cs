/*
 * Starts the program and loads the shared settings before the menu form opens. Main allows only
 * one running copy, restores the two Access database files from the backup folder when they are
 * missing, calls INIFileRead, and then runs the menu form. INIFileRead opens three Jet OLE DB
 * connections, reads the first MasterUserEntry row into Module1 fields, writes that table to
 * UserList.xml, and reads one registry value. Failures are shown in message boxes and not thrown.
 */
namespace JalribexEcho
{

	using Microsoft.VisualBasic;
	using System;
	using System.IO;
	using System.Text;
	using System.Windows.Forms;

	/// <summary>
	/// Marks the class as a Visual Basic module, so its static members act as module-level members.
	/// </summary>
	[Microsoft.VisualBasic.CompilerServices.StandardModule]
	internal sealed class modSystem
	{

		/// <summary>
		/// These are the Win32 list box and combo box message codes for finding a string, meant to
		/// be passed as wMsg to SendMessagebyString.
		/// </summary>
		public const short LB_FINDSTRING = 399;
		public const short LB_FINDSTRINGEXACT = 418;
		public const short CB_FINDSTRING = 332;
		public const short CB_FINDSTRINGEXACT = 344;
		public static string strAppTitle;
		public static string strAppVer;
		/// <summary>
		/// Copies one INI value into lpReturnedString, writing at most nSize characters, and
		/// returns the number of characters copied. lpDefault is used when the key is missing.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("kernel32", EntryPoint = "GetPrivateProfileString", CharSet = System.Runtime.InteropServices.CharSet.Auto, SetLastError = true)]
		public static extern uint GetPrivateProfileString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)] string lpApplicationName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)] string lpKeyName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)] string lpDefault, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)] System.Text.StringBuilder lpReturnedString, uint nSize, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)] string lpFileName);
		/// <summary>
		/// The ANSI entry point returns the key's integer value, or lpDefault when the key is
		/// absent. VBByRefStr passes each string by reference, in the Visual Basic ByRef way.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("kernel32", EntryPoint = "GetPrivateProfileIntA", ExactSpelling = true, CharSet = System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
		public static extern int GetPrivateProfileInt([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)] ref string lpApplicationName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)] ref string lpKeyName, int lpDefault, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)] ref string lpFileName);
		/// <summary>
		/// With the find-string codes above, lParam carries the text to search for, and the return
		/// value is the index of the matching item.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("user32", EntryPoint = "SendMessageA", ExactSpelling = true, CharSet = System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
		public static extern int SendMessagebyString(int hWnd, int wMsg, int wParam, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)] ref string lParam);

		/// <summary>
		/// Windows Forms needs the single-threaded apartment for its COM-based features.
		/// </summary>
		[STAThread]
		public static void Main()
		{
			// Counts the processes with this program's name. A second launch sees 2 and ends at
			// once.
			if (System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess().ProcessName).Length > 1)
			{
				Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
			}

			// Copy runs only when the file is missing, so overwrite=true never replaces an
			// existing database.
			if (!System.IO.File.Exists("C:\\JalribexEcho\\JalribexEcho.mdb"))
			{
				try
				{
					System.IO.File.Copy("C:\\JalribexEcho\\EchoBackUpData\\JalribexEcho.mdb", "C:\\JalribexEcho\\JalribexEcho.mdb", true);
				}
				catch (Exception ex)
				{
					// Records the exception in the Visual Basic Err object, and it is cleared once
					// the message has been shown.
					Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
					MessageBox.Show("JalribexEcho.mdb" + LandaRo.ERRORMSG.InitErrorMsg(14), "データインストール", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
					// Ends the program, because the steps after this need the database.
					Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
					return;
				}
			}
			// csv.mdb is restored the same way, and only after JalribexEcho.mdb is already present.
			if (!System.IO.File.Exists("C:\\JalribexEcho\\csv.mdb"))
			{
				try
				{
					System.IO.File.Copy("C:\\JalribexEcho\\EchoBackUpData\\csv.mdb", "C:\\JalribexEcho\\csv.mdb", true);
				}
				catch (Exception ex)
				{
					Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
					MessageBox.Show("csv.mdb" + LandaRo.ERRORMSG.InitErrorMsg(14), "データインストール", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
					Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
					return;
				}
			}

			// Must run before the menu is created, so the Module1 connections and fields are set
			// first.
			INIFileRead();

			Menu frmMenu = new Menu();
			// Blocks until the menu form closes, and then Main returns.
			Application.Run(frmMenu);
		}
		/// <summary>
		/// Always returns null. Its two try blocks are independent, so the registry read still runs
		/// when the database part fails.
		/// </summary>
		public static object INIFileRead()
		{
			// 各種INFファイルの読み込み
			try
			{
				System.Data.OleDb.OleDbDataAdapter MasterUserEntryDA;
				System.Data.DataSet MasterUserEntryDS;
				int int_i;
				int int_len1;
				int int_len2;
				int int_len3;
				string strJPTel = null;
				string strTelChar;

				// JALRIBEX／知恵袋
				Module1.objOleDbconnection = new System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " + LandaRo.InitialValues.IniJalribex_InitialValues("JalribexFileName") + ";");
				// JALRIBEX／保健指導・ｴｺｰ
				Module1.EOleDbconnection = new System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " + LandaRo.InitialValues.Ini_InitialValues("EchoFileName") + ";");
				// サラ山岳督
				Module1.GOleDbconnection = new System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " + LandaRo.InitialValues.IniJalribex_InitialValues("GenzaiFileName") + ";");

				// MasterUserEntry読み込み(付加意見用データ出力）
				MasterUserEntryDA = new System.Data.OleDb.OleDbDataAdapter(new System.Data.OleDb.OleDbCommand("SELECT * FROM MasterUserEntry", Module1.objOleDbconnection));
				MasterUserEntryDS = new System.Data.DataSet();
				// Fill opens the closed connection itself and closes it again when it is done.
				MasterUserEntryDA.Fill(MasterUserEntryDS, "MasterUserEntry");
				// WriteXml needs the folder to exist, so it is created first.
				if (!System.IO.Directory.Exists(Module1.ReportsXMLPath + "\\"))
				{
					Microsoft.VisualBasic.FileSystem.MkDir(Module1.ReportsXMLPath + "\\");
				}
				// WriteSchema stores the column types along with the rows, so the XML can be read
				// back with the same structure.
				MasterUserEntryDS.WriteXml(Module1.ReportsXMLPath + "\\UserList.xml", System.Data.XmlWriteMode.WriteSchema);
				// Only the first row is read. If the table is empty, DefaultView[0] throws, the
				// catch shows the database message, and the Module1 fields after that point stay
				// unset.
				Module1.TeraPost = MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["PostalCode"].ToString();
				// StrConv with Wide turns half-width characters into full-width, for example "1-2"
				// becomes "１－２".
				Module1.TeraAddress = Microsoft.VisualBasic.Strings.StrConv(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Address1"].ToString(), Microsoft.VisualBasic.VbStrConv.Wide);
				Module1.Sangou = MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["MountainTitle"].ToString();
				Module1.CultShuuha = MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Sect"].ToString();
				// Joins the three phone parts with a "│" divider. For example Tel1 "03", Tel2
				// "1234" and Tel3 "5678" give "０３│１２３４│５６７８".
				Module1.TeraTel = Microsoft.VisualBasic.Strings.StrConv(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel1"].ToString(), Microsoft.VisualBasic.VbStrConv.Wide) + "│" + Microsoft.VisualBasic.Strings.StrConv(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel2"].ToString(), Microsoft.VisualBasic.VbStrConv.Wide) + "│" + Microsoft.VisualBasic.Strings.StrConv(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel3"].ToString(), Microsoft.VisualBasic.VbStrConv.Wide);
				// An empty Tel1 has length 0, so the loop does not run and nothing is added before
				// the divider.
				int_len1 = Microsoft.VisualBasic.Strings.Len(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel1"].ToString());
				for (int_i = 1; int_i <= int_len1; int_i++)
				{
					// Each digit picks one kanji from this ten-character table: digit d maps to
					// position d+1, so "0" gives 〇 and "7" gives 七. A hyphen, space or other
					// non-digit is kept as it is.
					strTelChar = Microsoft.VisualBasic.Strings.Mid(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel1"].ToString(), int_i, 1);
					// strJPTel starts as null, and C# string concatenation treats null as empty.
					// For Tel1 "03" it becomes "〇" and then "〇三".
					strJPTel = strJPTel + (Microsoft.VisualBasic.Information.IsNumeric(strTelChar) ? Microsoft.VisualBasic.Strings.Mid("〇一二三四五六七八九", Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(strTelChar) + 1, 1) : strTelChar);
				}
				// Adds the same divider as TeraTel, so both strings have three parts.
				strJPTel = strJPTel + "│";
				int_len2 = Microsoft.VisualBasic.Strings.Len(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel2"].ToString());
				for (int_i = 1; int_i <= int_len2; int_i++)
				{
					strTelChar = Microsoft.VisualBasic.Strings.Mid(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel2"].ToString(), int_i, 1);
					strJPTel = strJPTel + (Microsoft.VisualBasic.Information.IsNumeric(strTelChar) ? Microsoft.VisualBasic.Strings.Mid("〇一二三四五六七八九", Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(strTelChar) + 1, 1) : strTelChar);
				}
				strJPTel = strJPTel + "│";
				int_len3 = Microsoft.VisualBasic.Strings.Len(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel3"].ToString());
				for (int_i = 1; int_i <= int_len3; int_i++)
				{
					strTelChar = Microsoft.VisualBasic.Strings.Mid(MasterUserEntryDS.Tables["MasterUserEntry"].DefaultView[0]["Tel3"].ToString(), int_i, 1);
					strJPTel = strJPTel + (Microsoft.VisualBasic.Information.IsNumeric(strTelChar) ? Microsoft.VisualBasic.Strings.Mid("〇一二三四五六七八九", Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(strTelChar) + 1, 1) : strTelChar);
				}
				// Following the example, JPTeraTel holds "〇三│一二三四│五六七八".
				Module1.JPTeraTel = strJPTel;

				// Only this connection is closed here. The other two were created but not opened
				// in this method.
				Module1.objOleDbconnection.Close();
			}
			catch (Exception e)
			{
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(e);
				// Shown for any failure in the block above, such as a bad connection, a missing
				// table or an empty first row.
				Microsoft.VisualBasic.Interaction.MsgBox("データベースが異常です。jalribexEcho.INIファイルを確認してください");
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
			// ファイル削除区分
			try
			{
				// The registry value is converted to a string. Any failure is cleared without a
				// message, and FreeNameSeshu keeps its earlier value.
				Module1.FreeNameSeshu = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(JalribexEcho.RegistryCommand.RegKeyRead());
			}
			catch (Exception e)
			{
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(e);
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}

			return null;
		}
	}
}
