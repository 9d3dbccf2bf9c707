/*
 * Drives modSystem.Main against a prepared working folder (backup databases, ini file and registry
 * value), then checks what the start leaves behind: restored databases, UserList.xml, Module1's
 * temple values and the messages shown. Branches that keep the menu open run Main on the test
 * thread through RunMain. Branches that end the process run the program as its own process through
 * Start, and Window and Xdotool find and answer its windows. All tests share the fixed
 * C:/JalribexEcho folders, the current user's registry key and Module1's static fields, so
 * parallel runs are switched off.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using LandaRo.Tests;
using Microsoft.Win32;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace JalribexEcho.Tests
{
	/// <summary>
	/// The start as modSystem.Main runs it; the branches that end the process run it as a program.
	/// </summary>
	public class StartTests
	{
		private static readonly string Program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JalribexEcho.exe");

		/// <summary>The working folder of a start: the backup folder, jalribex2004.ini and the temple's database.</summary>
		private static void LayOut(TestFolder folder, string temple)
		{
			Directory.CreateDirectory("C:/JalribexEcho/EchoBackUpData");
			Directory.CreateDirectory("C:/JalribexEcho/bin");
			TestFolder.Execute("C:/JalribexEcho/EchoBackUpData/JalribexEcho.mdb", File.ReadAllText(TestFolder.RepoFile("001_mdbFieldAdd/data/Echo.sql")));
			// The tests only check that csv.mdb is restored, so its backup is given no tables.
			TestFolder.Execute("C:/JalribexEcho/EchoBackUpData/csv.mdb", "VACUUM");
			folder.WriteIni("C:\\JALRIBEX2004\\jalribex2004.ini", "JalribexFileName=Jalribex.mdb");
			TestFolder.Execute("Jalribex.mdb", File.ReadAllText(TestFolder.RepoFile("003_JalribexEcho/data/Jalribex.sql")) + temple);
			// Mono's File.Exists takes C:\JalribexEcho\x as one name: links lead C:/JalribexEcho/x there, as run.sh lays them.
			Link("C:/JalribexEcho/JalribexEcho.mdb", "../../C:\\JalribexEcho\\JalribexEcho.mdb");
			Link("C:/JalribexEcho/csv.mdb", "../../C:\\JalribexEcho\\csv.mdb");
			Link("C:/JalribexEcho/bin/Reports", "../../../C:\\JalribexEcho\\bin\\Reports\\");
		}

		private static void Link(string link, string target)
		{
			Process.Start("ln", "-s '" + target + "' " + link).WaitForExit();
		}

		/// <summary>
		/// The tests expect the phone '0312345678' and the last value '090' to come out joined by
		/// ││, in full-width digits in TeraTel and kanji digits in JPTeraTel.
		/// </summary>
		private const string Temple = "INSERT INTO MasterUserEntry VALUES ('100-0001', '東京都千代田区千代田1-1', '光明山', '浄土真宗', '0312345678', '', '090');";

		/// <summary>Runs Main on this thread, closing the menu once it is shown; true when it opened.</summary>
		private static bool RunMain()
		{
			bool opened = false;
			// A Windows Forms timer ticks on this thread's message loop, so it fires while Main is
			// inside its loop, and closing the menu lets Main return.
			using (var timer = new Timer { Interval = 100 })
			{
				timer.Tick += (s, e) =>
				{
					// The list is copied first because closing a form changes OpenForms while it
					// is being walked.
					foreach (Form menu in Application.OpenForms.OfType<Menu>().ToList())
					{
						opened = menu.Visible;
						menu.Close();
					}
				};
				timer.Start();
				modSystem.Main();
			}
			return opened;
		}

		[Fact]
		public void StartRestoresBothDatabasesWritesUserListKeepsTheTempleAndOpensTheMenu()
		{
			using (var folder = new TestFolder())
			{
				LayOut(folder, Temple);
				using (RegistryKey key = Registry.CurrentUser.CreateSubKey("Software\\JalribexEcho"))
					key.SetValue("FreeNameSeshu", "1");
				Assert.True(RunMain());
				Assert.True(File.Exists("C:\\JalribexEcho\\JalribexEcho.mdb"));
				Assert.True(File.Exists("C:\\JalribexEcho\\csv.mdb"));
				var users = new System.Data.DataSet();
				users.ReadXml("C:/JalribexEcho/bin/Reports/UserList.xml");
				Assert.Equal("光明山", users.Tables["MasterUserEntry"].Rows[0]["MountainTitle"]);
				Assert.Equal("100-0001", Module1.TeraPost);
				Assert.Equal("東京都千代田区千代田１－１", Module1.TeraAddress);
				Assert.Equal("光明山", Module1.Sangou);
				Assert.Equal("浄土真宗", Module1.CultShuuha);
				Assert.Equal("０３１２３４５６７８││０９０", Module1.TeraTel);
				Assert.Equal("〇三一二三四五六七八││〇九〇", Module1.JPTeraTel);
				Assert.Equal("1", Module1.FreeNameSeshu);
			}
		}

		[Fact]
		public void ExistingDatabasesAreNotRestoredAgain()
		{
			using (var folder = new TestFolder())
			{
				LayOut(folder, Temple);
				// Writing through the link creates the file under the backslash name that the
				// program checks, as the next line confirms.
				File.WriteAllText("C:/JalribexEcho/csv.mdb", "");
				Assert.True(File.Exists("C:\\JalribexEcho\\csv.mdb"));
				TestFolder.Execute("C:/JalribexEcho/JalribexEcho.mdb", "CREATE TABLE Mine (ID LONG)");
				Assert.True(RunMain());
				// csv.mdb is still empty, so the backup was not copied over it.
				Assert.Empty(File.ReadAllBytes("C:/JalribexEcho/csv.mdb"));
				// Only the table Mine is there, so none of the backup's tables replaced the
				// existing file.
				Assert.Equal(1, TestFolder.Query("C:/JalribexEcho/JalribexEcho.mdb", "SELECT * FROM sqlite_master").Rows.Count);
			}
		}

		[Fact]
		public void EmptyMasterUserEntryShowsTheMessageAndTheMenuStillOpens()
		{
			using (var folder = new TestFolder())
			{
				LayOut(folder, "");
				// Module1 keeps values from earlier tests in this process, so the field is cleared
				// to show that this start does not set it.
				Module1.TeraPost = null;
				using (var answer = new DialogAnswerer())
				{
					Assert.True(RunMain());
					Assert.Contains("データベースが異常です。", answer.Seen.Single());
				}
				Assert.Null(Module1.TeraPost);
			}
		}

		[Fact]
		public void HyphensInANumberStayInJPTeraTel()
		{
			using (var folder = new TestFolder())
			{
				LayOut(folder, Temple.Replace("0312345678", "03-1234-5678"));
				Module1.JPTeraTel = null;
				using (var answer = new DialogAnswerer())
				{
					Assert.True(RunMain());
					Assert.Empty(answer.Seen);
				}
				Assert.Equal("０３－１２３４－５６７８││０９０", Module1.TeraTel);
				// The full-width form turns each hyphen into －, while the kanji form keeps the
				// ASCII hyphen.
				Assert.Equal("〇三-一二三四-五六七八││〇九〇", Module1.JPTeraTel);
			}
		}

		/// <summary>The program through a copy of the mono binary named after it, as the README starts it.</summary>
		private static Process Start()
		{
			if (!File.Exists("JalribexEcho"))
				File.Copy("/usr/bin/mono", "JalribexEcho");
			return Process.Start(new ProcessStartInfo("./JalribexEcho", "\"" + Program + "\"") { UseShellExecute = false });
		}

		private static string Xdotool(string args)
		{
			// Window titles are Japanese, so output is read as UTF-8 to compare equal; Trim drops
			// the trailing newline.
			var info = new ProcessStartInfo("xdotool", args) { UseShellExecute = false, RedirectStandardOutput = true, StandardOutputEncoding = System.Text.Encoding.UTF8 };
			using (Process xdotool = Process.Start(info))
				return xdotool.StandardOutput.ReadToEnd().Trim();
		}

		/// <summary>The id of the window with this title once it is shown, within ten seconds; null when it is not.</summary>
		private static string Window(string title)
		{
			// With 50 tries 200 ms apart, the wait is about ten seconds.
			for (int wait = 0; wait < 50; wait++)
			{
				// The pattern "." matches every window with a name; each title is then compared
				// whole.
				foreach (string id in Xdotool("search --name .").Split('\n'))
					if (id.Length > 0 && Xdotool("getwindowname " + id) == title)
						return id;
				System.Threading.Thread.Sleep(200);
			}
			return null;
		}

		[Fact]
		public void MissingBackupShowsTheMessageAndEnds()
		{
			using (var folder = new TestFolder())
			{
				LayOut(folder, Temple);
				File.Delete("C:/JalribexEcho/EchoBackUpData/csv.mdb");
				using (Process program = Start())
				{
					string box = Window("データインストール");
					Assert.NotNull(box);
					Assert.False(program.HasExited);
					// Return is pressed at most five times, with up to 2 s of waiting after each,
					// until the program exits.
					for (int press = 0; press < 5 && !program.WaitForExit(2000); press++)
						Xdotool("windowfocus --sync " + box + " key Return");
					Assert.True(program.HasExited);
				}
				// JalribexEcho.mdb is restored before the csv.mdb backup is found missing, and the
				// user list is never written.
				Assert.True(File.Exists("C:\\JalribexEcho\\JalribexEcho.mdb"));
				Assert.False(File.Exists("C:\\JalribexEcho\\csv.mdb"));
				Assert.False(File.Exists("C:/JalribexEcho/bin/Reports/UserList.xml"));
			}
		}

		[Fact]
		public void SecondInstanceEndsAtOnce()
		{
			using (var folder = new TestFolder())
			{
				LayOut(folder, Temple);
				using (Process first = Start())
				{
					// The menu being shown means the first instance has finished its start.
					Assert.NotNull(Window("メニュー"));
					// With the restored copy gone, a second instance that ran the start would make
					// it again, which the check below rules out.
					Process.Start("rm", "'C:\\JalribexEcho\\csv.mdb'").WaitForExit();
					using (Process second = Start())
						Assert.True(second.WaitForExit(10000));
					Assert.False(File.Exists("C:\\JalribexEcho\\csv.mdb"));
					Assert.False(first.HasExited);
					// Nothing closes the first instance's menu, so it is ended here.
					first.Kill();
				}
			}
		}
	}
}
