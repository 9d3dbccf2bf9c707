/*
 * Wraps an address dictionary for lookups, address splitting and postal barcode output, reporting
 * problems as a numeric ErrorStatus instead of throwing. Results are left in the properties. The
 * dictionary tables, the open and instance counts and a busy flag are static and shared by every
 * instance. The dictionary-using methods wait on that flag in 100 ms steps, up to RetryCount
 * times. OpenDic must succeed before SplitAddress, Read, ReadDialog, GetBarcodeString or
 * SaveToXml, and Read, ReadDialog and SaveToXml also need a search that found hits. DownLoadDic
 * fetches and installs a dictionary and is refused while one is loaded.
 */
using System;
using System.Windows.Forms;
using System.Text;
using System.IO;
using System.Collections;
using System.Drawing;
using System.Net;

namespace Gartavan.PostKit2
{
	public partial class PostKit
	{
		private string m_strPrefKanji;
		private string m_strPrefKana;
		private string m_strCityKanji;
		private string m_strCityKana;
		private string m_strTownKanji;
		private string m_strTownKana;
		private string m_strOrgName;
		private string m_strPostCode5;
		private string m_strPostCode7;
		private string m_strJisCode;
		private string m_strNo;
		private string m_strAddress;
		private string m_strMessage;
		private Color m_ForeColor;
		private Color m_BackColor;
		private double m_dblBarPoint;
		private int m_dpiX;
		private int m_dpiY;
		private short m_Type;
		/// <summary>
		/// Each operation sets this to a numeric code, and 0 means success.
		/// </summary>
		private short m_Status;
		private bool m_bHyphen;
		private KanaType m_KanaType;
		private FindMode m_FindMode;
		private RotateType m_RotateType;
		/// <summary>
		/// Number of hits from the last search; it bounds the index that Read accepts.
		/// </summary>
		private int m_FindCount;
		private System.Drawing.ContentAlignment m_DspPos;
		private static string m_strDicDate;
		private ExactMatch m_ExactMatch;

		/// <summary>
		/// The first constructor builds the shared tables, and the finalizer decrements this count.
		/// </summary>
		private static int m_InstanceCount;
		/// <summary>
		/// Counts opens across all instances; the shared tables are released when it reaches zero.
		/// </summary>
		private static int m_DicOpenCount;
		/// <summary>
		/// Above zero once a dictionary is loaded; lookups check it, and it is cleared when the
		/// shared tables are released.
		/// </summary>
		private static int m_Flag;
		private static int m_DicMode;
		/// <summary>
		/// Shared busy flag held while OpenDic loads; the other dictionary calls wait on it.
		/// </summary>
		private static bool m_AccessFlag;

		private static AddressDataTypes.AddressRecord[] m_Dic;
		private static AddressDataTypes.AreaRecord[] m_Idx;
		private static ArrayList m_IdxKanaList;
		private static ArrayList m_IdxKanjiList;
		private static AddressDataTypes.AreaRecord[] m_TmpIndex;

		private FileStream m_fs;
		private ArrayList m_TmpList;
		/// <summary>
		/// True only after this instance's OpenDic succeeded, so closing adjusts the shared count
		/// and closes m_fs only for an instance that opened.
		/// </summary>
		private bool m_bOpened;
		/// <summary>
		/// Number of 100 ms waits allowed while the busy flag is set; 0 means failing at once with
		/// status 26.
		/// </summary>
		private int m_nRetryCount;

		public PostKit()
		{
			// Only the first instance builds the shared tables. m_InstanceCount is incremented
			// after Init, so Init also sees zero and resets the shared counters.
			if (m_InstanceCount == 0)
			{
				m_TmpIndex = AddressMatcher.SetTempIndex();
				m_Dic = null;
				m_Idx = null;
				m_IdxKanaList = new ArrayList();
				m_IdxKanjiList = new ArrayList();
			}
			m_bOpened = false;
			m_fs = null;
			m_TmpList = new ArrayList();

			Init();

			m_InstanceCount++;
		}

		/// <summary>
		/// Runs at garbage collection, so the instance count drops and CloseDic runs at no fixed
		/// time. CloseDic leaves status 3 when nothing is loaded.
		/// </summary>
		~PostKit()
		{
			m_InstanceCount--;
			if (m_InstanceCount <= 0)
			{
				m_TmpIndex = null;
			}
			CloseDic();
		}

		public event ProgressEventHandler Progress;
		protected virtual void OnProgress(ProgressEventArgs e)
		{
			if (Progress != null)
				Progress(this, e);
		}

		public string PrefKanji
		{
			get { return m_strPrefKanji; }
			set { m_strPrefKanji = value; }
		}

		public string PrefKana
		{
			get { return m_strPrefKana; }
			set { m_strPrefKana = value; }
		}

		public string CityKanji
		{
			get { return m_strCityKanji; }
			set { m_strCityKanji = value; }
		}

		public string CityKana
		{
			get { return m_strCityKana; }
			set { m_strCityKana = value; }
		}

		public string TownKanji
		{
			get { return m_strTownKanji; }
			set { m_strTownKanji = value; }
		}

		public string TownKana
		{
			get { return m_strTownKana; }
			set { m_strTownKana = value; }
		}

		public string OrgName
		{
			get { return m_strOrgName; }
			set { m_strOrgName = value; }
		}

		public string PostCode5
		{
			get { return m_strPostCode5; }
			set { m_strPostCode5 = value; }
		}

		public string PostCode7
		{
			get { return m_strPostCode7; }
			set { m_strPostCode7 = value; }
		}

		public string JisCode
		{
			get { return m_strJisCode; }
			set { m_strJisCode = value; }
		}

		public short DataType
		{
			get { return m_Type; }
		}

		public string No
		{
			get { return m_strNo; }
		}

		public short ErrorStatus
		{
			get { return m_Status; }
		}

		public int FindCount
		{
			get { return m_FindCount; }
		}

		public bool Hyphen
		{
			set { m_bHyphen = value; }
		}

		public KanaType KanaType
		{
			set { m_KanaType = value; }
		}

		public FindMode FindMode
		{
			set { m_FindMode = value; }
		}

		public RotateType RotateType
		{
			set { m_RotateType = value; }
		}

		public ContentAlignment DialogPosition
		{
			set { m_DspPos = value; }
		}

		public string Address
		{
			get { return m_strAddress; }
			set { m_strAddress = value; }
		}

		public string Text
		{
			set { m_strMessage = value; }
		}

		public Color ForeColor
		{
			set { m_ForeColor = value; }
		}

		public Color BackColor
		{
			set { m_BackColor = value; }
		}

		public double BarPoint
		{
			set { m_dblBarPoint = value; }
		}

		public int DpiX
		{
			get { return m_dpiX; }
			set { m_dpiX = value; }
		}

		public int DpiY
		{
			get { return m_dpiY; }
			set { m_dpiY = value; }
		}

		public string DicDate
		{
			get { return m_strDicDate; }
		}

		public int RetryCount
		{
			set { m_nRetryCount = value; }
		}

		public ExactMatch ExactMatch
		{
			set { m_ExactMatch = value; }
		}

		/// <summary>
		/// Downloads a dictionary archive for usrId into the temp folder and installs it into
		/// dicPath, reporting progress through the Progress event. Any failure returns false with a
		/// status code.
		/// </summary>
		public bool DownLoadDic(string usrId, string dicPath)
		{
			bool ret = true;
			long size = 0;
			string target = null;
			FileStream fs = null;
			Stream stream = null;
			int pos = 0;
			string wkdir = null;
			string url = null;
			int status;

			// Refused with status 17 while a dictionary is loaded.
			if (m_Flag > 0)
			{
				m_Status = 17;
				return false;
			}
			else if ((dicPath == null) || (dicPath.Length < 1) || (usrId == null) || (usrId.Length < 1))
			{
				m_Status = 43;
				return false;
			}
			else if (!Init(dicPath, ref target))
			{
				return false;
			}
			// Here target is dicPath's full path from Init; below it is reassigned to the temp
			// download file.
			wkdir = AddressMatcher.ConvertPath(target, "PostKit2.idx");
			status = DictionaryInstaller.CheckWithRetry(usrId, wkdir, ref url);
			// Installer check results 1 to 5 map to statuses 41, 45, 40, 44 and 44; any other
			// nonzero value gives 46.
			if (status != 0)
			{
				m_Status = 46;
				if (status == 1)
				{
					m_Status = 41;
				}
				if (status == 2)
				{
					m_Status = 45;
				}
				if (status == 3)
				{
					m_Status = 40;
				}
				if (status == 4)
				{
					m_Status = 44;
				}
				if (status == 5)
				{
					m_Status = 44;
				}
				return false;
			}
			HttpWebRequest request = null;
			HttpWebResponse response = null;
			if (!DictionaryInstaller.TryOpenDownloadStream(ref request, ref response, ref stream, url))
			{
				m_Status = 46;
				return false;
			}
			size = response.ContentLength;
			// ContentLength is -1 when unknown. The int.MaxValue bound lets size be cast to int
			// for CopyChunk.
			if (size <= 0 || size > int.MaxValue)
			{
				response.Close();
				m_Status = 46;
				return false;
			}

			const int VAR_NUMERATOR = 5;
			const int VAR_DENOMINATOR = 100;
			// Reads in chunks of 5% of the size, at least one byte. A 2,000,000-byte file uses
			// 100,000-byte reads, and a 10-byte file gives 0, which is raised to 1.
			int count = (int)Math.Max(1L, size * VAR_NUMERATOR / VAR_DENOMINATOR);
			byte[] buffer = new byte[count];
			short percent = 0;
			short percentOld = 0;
			int nReadBytes = 0;

			ret = true;
			string Temp = System.IO.Path.GetTempPath();
			target = DictionaryInstaller.AppendDicSuffix(Temp);
			fs = new FileStream(target, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.None);
			while (true)
			{
				nReadBytes = DictionaryInstaller.CopyChunk(ref stream, ref fs, ref pos, buffer, count, (int)size, ref percent);
				if (nReadBytes <= 0)
				{
					break;
				}
				// Progress fires only when the percent is nonzero and has changed. A handler that
				// sets Cancel stops the download with status 42.
				if (percent != 0)
				{
					if (percentOld != percent)
					{
						ProgressEventArgs pEventArg = new ProgressEventArgs(percent);
						OnProgress(pEventArg);
						if (pEventArg.Cancel)
						{
							ret = false;
							m_Status = 42;
							break;
						}
						else
						{
							percentOld = percent;
						}
					}
				}
			}      // while (true) の閉じ括弧

			response.Close();
			fs.Close();

			buffer = null;
			// A cancelled download or a failed read (negative count) deletes the partial temp
			// file, and only the read failure is recorded as 46.
			if ((!ret) || (nReadBytes < 0))
			{
				if (System.IO.File.Exists(target))
				{
					System.IO.File.Delete(target);
				}
				if (nReadBytes < 0)
				{
					m_Status = 46;
				}
				return false;
			}

			// Status 46 also covers a failed installation.
			ret = DictionaryInstaller.InstallDictionaryArchive(target, Temp, dicPath);
			if (ret)
			{
				m_Status = 0;
			}
			else
			{
				m_Status = 46;
			}
			return ret;
		}

		/// <summary>
		/// Resets per-instance options and outputs to defaults; the shared counters and dictionary
		/// date are reset only while no instance exists yet.
		/// </summary>
		private void Init()
		{
			m_Status = 0;
			m_KanaType = KanaType.pkKatakanaHalf;
			m_FindMode = FindMode.pkTypical;
			m_RotateType = RotateType.pkRotate0;
			m_DspPos = ContentAlignment.MiddleCenter;
			m_bHyphen = false;
			ClearString();
			m_strMessage = "";
			m_Type = 0;
			m_FindCount = 0;
			if (m_InstanceCount == 0)
			{
				m_DicOpenCount = m_Flag = m_DicMode = 0;
				m_strDicDate = "";
			}
			m_ForeColor = Color.Black;
			m_BackColor = Color.White;
			// The default bar size of 10.0 lies inside the 8 to 20 range that ChkParam accepts.
			m_dblBarPoint = 10.0;
			m_dpiX = m_dpiY = 96;
			m_nRetryCount = 0;
			m_ExactMatch = ExactMatch.None;
		}

		/// <summary>
		/// Loads the dictionary in dicPath while holding the shared busy flag. Every exit clears
		/// the flag so later calls don't wait on it.
		/// </summary>
		public bool OpenDic(string dicPath)
		{
			int nRetryCount = m_nRetryCount;
			// With RetryCount 5 this waits at most about 500 ms before failing with status 26.
			while (true)
			{
				if (m_AccessFlag)
				{
					if (nRetryCount <= 0)
					{
						m_Status = 26;
						return false;
					}
					else
					{
						nRetryCount--;
						System.Threading.Thread.Sleep(100);
					}
				}
				else
				{
					break;
				}
			}
			// Resets the hit count so results from an earlier dictionary can't be read.
			m_FindCount = 0;

			m_AccessFlag = true;

			string target = null;
			if (!Init(dicPath, ref target))
			{
				m_AccessFlag = false;
				return false;
			}
			// A load failure clears m_Flag and m_DicMode so other methods treat the dictionary as
			// closed, with status 2.
			if (!Init(target))
			{
				m_Flag = m_DicMode = 0;
				m_Status = 2;
				m_AccessFlag = false;
				return false;
			}

			m_DicOpenCount++;
			m_AccessFlag = false;
			m_bOpened = true;
			m_Status = 0;
			return true;
		}

		/// <summary>
		/// Resolves dicPath to a full directory path. An invalid path gives status 22, and a
		/// missing directory gives status 1.
		/// </summary>
		private bool Init(string dicPath, ref string target)
		{
			DirectoryInfo dir;
			try
			{
				dir = new DirectoryInfo(dicPath);
			}
			catch
			{
				m_Status = 22;
				return false;
			}
			if (!dir.Exists)
			{
				m_Status = 1;
				return false;
			}
			target = dir.FullName;
			return true;
		}

		public bool CloseDic()
		{
			int nRetryCount = m_nRetryCount;
			while (true)
			{
				if (m_AccessFlag)
				{
					if (nRetryCount <= 0)
					{
						m_Status = 26;
						return false;
					}
					else
					{
						nRetryCount--;
						System.Threading.Thread.Sleep(100);
					}
				}
				else
				{
					break;
				}
			}
			// Status 3 when no dictionary is loaded.
			if (m_Flag < 1)
			{
				m_Status = 3;
				return false;
			}
			// The shared count drops before ClearTempArea, so the last instance to close frees the
			// shared tables.
			if (m_bOpened)
			{
				m_DicOpenCount--;
			}
			ClearTempArea();
			m_Status = 0;
			return true;
		}

		private void ClearTempArea()
		{
			m_TmpList.Clear();
			m_TmpList.TrimToSize();
			// Shared tables are dropped when no instance has the dictionary open, or when the
			// instance count has reached zero even with opens outstanding.
			if (m_DicOpenCount == 0 || (m_DicOpenCount > 0 && m_InstanceCount == 0))
			{
				m_Dic = null;
				m_Idx = null;
				m_IdxKanjiList.Clear();
				m_IdxKanjiList.TrimToSize();
				m_IdxKanaList.Clear();
				m_IdxKanaList.TrimToSize();
				m_Flag = m_DicMode = 0;
			}
			// Only the instance that opened the dictionary closes its m_fs.
			if (m_bOpened)
			{
				m_fs.Close();
				m_bOpened = false;
			}
		}

		/// <summary>
		/// Splits Address into prefecture, city, town and remainder fields using the loaded
		/// dictionary; mode selects kanji or kana input.
		/// </summary>
		public bool SplitAddress(SplitAddressMode mode)
		{
			bool bExtend = false;
			string wkAddr;
			string strEditAddress = null;
			int m, k, res;

			int nRetryCount = m_nRetryCount;
			while (true)
			{
				if (m_AccessFlag)
				{
					if (nRetryCount <= 0)
					{
						ClearOutFields(false);
						m_Status = 26;
						return false;
					}
					else
					{
						nRetryCount--;
						System.Threading.Thread.Sleep(100);
					}
				}
				else
				{
					break;
				}
			}
			// Each failure clears the output fields but leaves Address intact.
			if ((m_Dic == null) || (m_Idx == null) || (!m_bOpened))
			{
				ClearOutFields(false);
				m_Status = 3;
				return false;
			}
			if (m_Flag < 1)
			{
				m_Status = 3;
				ClearOutFields(false);
				return false;
			}
			if (m_strAddress == null || m_strAddress.Length < 1)
			{
				m_Status = 11;
				ClearOutFields(false);
				return false;
			}
			else if ((int)mode < 0 || (int)mode > 1)
			{
				m_Status = 12;
				ClearOutFields(false);
				return false;
			}
			else if (!AddressParser.TryNormalizeAddress(mode, m_strAddress, ref strEditAddress))
			{
				m_Status = 11;
				ClearOutFields(false);
				return false;
			}
			else
			{
				res = 0;
				// res receives an offset into the normalized address, and the text after it is
				// used as the town when matching fails.
				k = AddressParser.FormatConvert(mode, strEditAddress, ref res, m_TmpIndex);
				// Kanji input gets kana-index replacements and extended splitting before the
				// prefecture and city are located.
				if (mode == SplitAddressMode.pkKanji)
				{
					bExtend = true;
					wkAddr = TextConverter.ApplyReplacements(strEditAddress, res, m_IdxKanaList);
				}
				else
				{
					wkAddr = strEditAddress;
				}
				m = AddressParser.Splitter(mode, ref k, bExtend, ref res, wkAddr, m_DicMode, m_Idx, m_IdxKanjiList, m_TmpIndex);
				// A result of -1 means no prefecture or city was found, giving status 13.
				if (m == -1)
				{
					m_Status = 13;
					ClearOutFields(false);
					return false;
				}
				// Fills the JIS code and prefecture and city names from the split result; these
				// also supply any kana the match leaves null.
				AddressParser.getJis(m, m_Idx, m_TmpIndex, ref m_strJisCode, ref m_strPrefKana, ref m_strPrefKanji, ref m_strCityKana, ref m_strCityKanji);
				AddressDataTypes.MatchResult formattedData;
				formattedData = new AddressDataTypes.MatchResult();
				if (AddressMatcher.MatchAddressText(k, m, ref formattedData, strEditAddress, res, false, mode, m_Flag, m_fs, m_Dic, m_Idx, m_TmpIndex, m_IdxKanaList))
				{
					m_strTownKanji = formattedData.TownKanji;
					if(formattedData.PrefKana == null)
					formattedData.PrefKana = m_strPrefKana;

					if(formattedData.CityKana == null)
					formattedData.CityKana = m_strCityKana;

					PostalCodeFormatter.ApplyKanaFlags(m_KanaType, ref formattedData);
					m_strPrefKana = formattedData.PrefKana;
					m_strCityKana = formattedData.CityKana;
					m_strTownKana = formattedData.TownKana;
					m_strNo = formattedData.Remainder;
					m_Status = 0;
					return true;
				}
				else
				{
					// Without a town match the call still succeeds: the text after res becomes the
					// kanji town in kanji mode, or the kana town in kana mode.
					if (mode == SplitAddressMode.pkKanji)
					{
						formattedData.TownKana = "";
						formattedData.Remainder = "";
						m_strTownKanji = strEditAddress.Substring(res);
					}
					else
					{
						formattedData.TownKana = strEditAddress.Substring(res);
						m_strTownKanji = "";
					}
					formattedData.PrefKana = m_strPrefKana;
					formattedData.CityKana = m_strCityKana;
					PostalCodeFormatter.ApplyKanaFlags(m_KanaType, ref formattedData);
					m_strPrefKana = formattedData.PrefKana;
					m_strCityKana = formattedData.CityKana;
					m_strTownKana = formattedData.TownKana;
					m_strNo = formattedData.Remainder;
					m_Status = 0;
					return true;
				}

			}
		}

		/// <summary>
		/// These overloads default to 7-digit postal code display and the dialog's own font.
		/// </summary>
		public bool ReadDialog(IWin32Window owner)
		{
			return ReadDialog(owner, PostCode.pkPostCode7, null);
		}
		public bool ReadDialog(IWin32Window owner, PostCode postCode)
		{
			return ReadDialog(owner, postCode, null);
		}
		public bool ReadDialog(IWin32Window owner, Font font)
		{
			return ReadDialog(owner, PostCode.pkPostCode7, font);
		}
		/// <summary>
		/// Lists the last search's hits in AddressSelectDialog and loads the chosen one into the
		/// output properties; cancelling clears them with status 19.
		/// </summary>
		public bool ReadDialog(IWin32Window owner, PostCode postCode, Font font)
		{
			int nRetryCount = m_nRetryCount;
			while (true)
			{
				if (m_AccessFlag)
				{
					if (nRetryCount <= 0)
					{
						ClearOutFields(false);
						m_Status = 26;
						return false;
					}
					else
					{
						nRetryCount--;
						System.Threading.Thread.Sleep(100);
					}
				}
				else
				{
					break;
				}
			}
			if (!m_bOpened)
			{
				ClearOutFields(false);
				m_Status = 3;
				return false;
			}
			if (m_Flag < 1)
			{
				ClearOutFields(false);
				m_Status = 3;
				return false;
			}
			// Status 4 when no search has produced hits.
			if (m_FindCount < 1)
			{
				ClearOutFields(false);
				m_Status = 4;
				return false;
			}
			// An out-of-range KanaType is reset to half-width katakana before output.
			if ((int)m_KanaType < 0 || (int)m_KanaType > 2)
			{
				m_KanaType = KanaType.pkKatakanaHalf;
			}

			AddressSelectDialog dlg = new AddressSelectDialog();
			dlg.candidates = AddressMatcher.SetDialogData(postCode, m_fs, m_Dic, m_Idx, m_TmpIndex, m_FindCount, m_TmpList);
			dlg.listFont = font;
			dlg.Text = m_strMessage;
			dlg.dialogAlignment = m_DspPos;

			DialogResult st;
			// A null owner shows the dialog without a parent window.
			if (owner == null)
			{
				st = dlg.ShowDialog();
			}
			else
			{
				st = dlg.ShowDialog(owner);
			}
			bool ret = true;

			if (st == DialogResult.OK)
			{
				AddressDataTypes.MatchResult formattedData;
				formattedData = new AddressDataTypes.MatchResult();
				AddressMatcher.MatchIndexedRecord(m_fs, m_Dic, m_Idx, m_TmpIndex, dlg.selectedIndex, m_TmpList, ref formattedData);
				ClearOutFields(formattedData);
				m_Status = 0;
			}
			else
			{
				// Cancelボタンが押された場合は、プロパティをクリアする。
				ret = false;
				ClearOutFields(false);
				m_Status = 19;
			}
			// Disposed on both paths, only after selectedIndex has been read.
			dlg.Dispose();
			return ret;

		}

		/// <summary>
		/// Loads hit number index, from 0 to FindCount-1, into the output properties; an index out
		/// of that range gives status 5.
		/// </summary>
		public bool Read(int index)
		{
			int nRetryCount = m_nRetryCount;
			while (true)
			{
				if (m_AccessFlag)
				{
					if (nRetryCount <= 0)
					{
						ClearOutFields(false);
						m_Status = 26;
						return false;
					}
					else
					{
						nRetryCount--;
						System.Threading.Thread.Sleep(100);
					}
				}
				else
				{
					break;
				}
			}
			if (!m_bOpened)
			{
				ClearOutFields(false);
				m_Status = 3;
				return false;
			}
			if (m_Flag < 1)
			{
				ClearOutFields(false);
				m_Status = 3;
				return false;
			}
			if (m_FindCount < 1)
			{
				ClearOutFields(false);
				m_Status = 4;
				return false;
			}
			if (index < 0 || index >= m_FindCount)
			{
				ClearOutFields(false);
				m_Status = 5;
				return false;
			}
			if ((int)m_KanaType < 0 || (int)m_KanaType > 2)
			{
				m_KanaType = KanaType.pkKatakanaHalf;
			}

			AddressDataTypes.MatchResult formattedData;
			formattedData = new AddressDataTypes.MatchResult();
			bool ret = AddressMatcher.MatchIndexedRecord(m_fs, m_Dic, m_Idx, m_TmpIndex, index, m_TmpList, ref formattedData);

			// The outputs and status are replaced only when the record read succeeds.
			if (ret)
			{
				ClearOutFields(formattedData);
				m_Status = 0;
			}
			return ret;
		}

		public void ClearString()
		{
			ClearOutFields(true);
		}

		/// <summary>
		/// Blanks every output field, and when mode is true also blanks the input Address.
		/// </summary>
		private void ClearOutFields(bool mode)
		{
			m_strPostCode7 = m_strPostCode5 = m_strPrefKanji = m_strCityKanji = m_strTownKanji = m_strOrgName = "";
			m_strPrefKana = m_strCityKana = m_strTownKana = m_strJisCode = m_strNo = "";
			if (mode == true)
			{
				m_strAddress = "";
			}
		}

		/// <summary>
		/// Produces trimmed copies of the prefecture, city and town kana, converting them to
		/// katakana first and then to half-width.
		/// </summary>
		private void GetRtStructString(ref string strTmpPrefKana, ref string strTmpCityKana, ref string strTmpKanaAddress)
		{
			strTmpPrefKana = TextConverter.NormalizeLocale(NativeMethods.LCMAP_KATAKANA, m_strPrefKana);
			strTmpCityKana = TextConverter.NormalizeLocale(NativeMethods.LCMAP_KATAKANA, m_strCityKana);
			strTmpKanaAddress = TextConverter.NormalizeLocale(NativeMethods.LCMAP_KATAKANA, m_strTownKana);

			strTmpPrefKana = TextConverter.NormalizeLocale(NativeMethods.LCMAP_HALFWIDTH, strTmpPrefKana);
			strTmpCityKana = TextConverter.NormalizeLocale(NativeMethods.LCMAP_HALFWIDTH, strTmpCityKana);
			strTmpKanaAddress = TextConverter.NormalizeLocale(NativeMethods.LCMAP_HALFWIDTH, strTmpKanaAddress);

			if (strTmpPrefKana != null)
			{
				strTmpPrefKana = strTmpPrefKana.Trim();
			}
			if (strTmpCityKana != null)
			{
				strTmpCityKana = strTmpCityKana.Trim();
			}
			if (strTmpKanaAddress != null)
			{
				strTmpKanaAddress = strTmpKanaAddress.Trim();
			}
		}
		/// <summary>
		/// Builds the barcode string from a 7-digit postal code and the address remainder. It uses
		/// PostCode7 when that is set, and otherwise the matched entry's code. Failure returns ""
		/// with a status code.
		/// </summary>
		public string GetBarcodeString()
		{
			string strEditAddress;
			string postCode;
			string strTmpEditAddress;
			int m, k, res;
			bool flag = false;

			int nRetryCount = m_nRetryCount;
			while (true)
			{
				if (m_AccessFlag)
				{
					if (nRetryCount <= 0)
					{
						m_Status = 26;
						return "";
					}
					else
					{
						nRetryCount--;
						System.Threading.Thread.Sleep(100);
					}
				}
				else
				{
					break;
				}
			}
			if ((m_Dic == null) || (m_Idx == null) || (!m_bOpened))
			{
				m_Status = 3;
				return "";
			}
			if (m_Flag < 1)
			{
				m_Status = 3;
				return "";
			}
			if (m_strAddress == null || m_strAddress.Length < 1)
			{
				m_Status = 11;
				return "";
			}

			postCode = TextConverter.NormalizeLocale(NativeMethods.LCMAP_HALFWIDTH, m_strPostCode7);
			postCode = postCode.Trim();

			// A caller-supplied code must validate as 7 digits (status 8). A code ending in 00,
			// such as 1000000, is refused with status 16.
			if (postCode != null && postCode.Length > 0)
			{
				if (PostalCodeFormatter.ValidatePostalCode(ref postCode, 7) < 1)
				{
					m_Status = 8;
					return "";
				}
				if (postCode[5] == '0' && postCode[6] == '0')
				{
					m_Status = 16;
					return "";
				}
				// flag marks that the caller gave a code, which lets a failed match still produce
				// a barcode.
				flag = true;
			}

			// Full-width conversion comes before trimming, and splitting here always runs in kanji
			// mode.
			strTmpEditAddress = TextConverter.NormalizeLocale(NativeMethods.LCMAP_FULLWIDTH, m_strAddress);

			strEditAddress = TextConverter.TrimSpaces(strTmpEditAddress);

			if (strEditAddress == null || strEditAddress.Length < 1)
			{
				m_Status = 11;
				return "";
			}

			res = 0;
			k = AddressParser.FormatConvert(SplitAddressMode.pkKanji, strEditAddress, ref res, m_TmpIndex);
			strTmpEditAddress = TextConverter.ApplyReplacements(strEditAddress, 0, m_IdxKanaList);
			m = AddressParser.Splitter(SplitAddressMode.pkKanji, ref k, true, ref res, strTmpEditAddress, m_DicMode, m_Idx, m_IdxKanjiList, m_TmpIndex);

			if (m == -1)
			{
				m_Status = 13;
				return "";
			}

			AddressDataTypes.MatchResult formattedData;
			formattedData = new AddressDataTypes.MatchResult();
			bool ret = AddressMatcher.MatchAddressText(k, m, ref formattedData, strEditAddress, res, false, SplitAddressMode.pkKanji, m_Flag, m_fs, m_Dic, m_Idx, m_TmpIndex, m_IdxKanaList);
			// Without a caller code a failed match returns "". With one, the text after res
			// becomes the remainder, and status 13 stays set even though a barcode is still
			// returned.
			if (!ret)
			{
				m_Status = 13;
				if (!flag)
				{
					return "";
				}
				else
				{
					if (formattedData.Remainder == "")
					{
						formattedData.Remainder = strEditAddress.Substring(res);
					}
				}
			}
			if (!flag)
			{
				// Without a caller code, the matched entry's postal code is used, padded to 7
				// digits; for example, 10001 gives "0010001".
				if (formattedData.Remainder == "" && formattedData.PostCode7 <= 0)
				{
					// The match found neither a remainder nor a positive postal code.
					m_Status = 15;
					return "";
				}
				postCode = formattedData.PostCode7.ToString("d07");
				// A derived code ending in 00 is refused like a supplied one.
				if (postCode[5] == '0' && postCode[6] == '0')
				{
					m_Status = 16;
					return "";
				}
			}
			// The remainder is converted to half-width before encoding.
			formattedData.Remainder = TextConverter.NormalizeLocale(NativeMethods.LCMAP_HALFWIDTH, formattedData.Remainder);
			// Status becomes 0 only after a successful match.
			if (ret)
			{
				m_Status = 0;
			}
			return BarcodeRenderer.Encode(postCode, formattedData.Remainder, false);
		}

		/// <summary>
		/// Works on an existing image, so ChkParam's barcode and size checks don't run here.
		/// </summary>
		public bool SaveBarcodeImage(Image image, string fileName, FileType fileType)
		{
			return BarcodeRenderer.SaveBarcodeImage(image, null, fileName, fileType, ref m_Status, m_ForeColor, m_BackColor, m_RotateType, m_dpiX, m_dpiY, m_dblBarPoint);
		}
		public bool SaveBarcodeImage(string barcode, string fileName, FileType fileType)
		{
			if (!ChkParam(barcode))
			{
				return false;
			}
			return BarcodeRenderer.SaveBarcodeImage(null, barcode, fileName, fileType, ref m_Status, m_ForeColor, m_BackColor, m_RotateType, m_dpiX, m_dpiY, m_dblBarPoint);
		}

		public Image GetBarcodeImage(string barcode)
		{
			if (!ChkParam(barcode))
			{
				return null;
			}

			return BarcodeRenderer.RenderImage(barcode, m_ForeColor, m_BackColor, m_RotateType, m_dpiX, m_dpiY, m_dblBarPoint, ref m_Status, true);
		}

		/// <summary>
		/// Rejects barcodes shorter than 7 characters (18), DPI values of zero or less (20), and
		/// bar points outside 8 to 20 inclusive (21); the default of 10.0 passes.
		/// </summary>
		private bool ChkParam(string barcode)
		{
			if (barcode == null || barcode.Length < 7)
			{
				m_Status = 18;
				return false;
			}
			if (m_dpiX <= 0 || m_dpiY <= 0)
			{
				m_Status = 20;
				return false;
			}
			if (m_dblBarPoint < 8 || m_dblBarPoint > 20)
			{
				m_Status = 21;
				return false;
			}
			return true;
		}

		/// <summary>
		/// Writes the last search's hits to fileName. A path that can't be parsed gives status 22,
		/// a missing folder gives 1, and a failed write gives 24.
		/// </summary>
		public bool SaveToXml(string fileName, Encoding encoding, int indentation)
		{
			int nRetryCount = m_nRetryCount;
			while (true)
			{
				if (m_AccessFlag)
				{
					if (nRetryCount <= 0)
					{
						m_Status = 26;
						return false;
					}
					else
					{
						nRetryCount--;
						System.Threading.Thread.Sleep(100);
					}
				}
				else
				{
					break;
				}
			}
			if (!m_bOpened)
			{
				m_Status = 3;
				return false;
			}
			if (m_Flag < 1)
			{
				m_Status = 3;
				return false;
			}
			if (m_FindCount < 1)
			{
				m_Status = 4;
				return false;
			}
			FileInfo fi;
			try
			{
				fi = new FileInfo(fileName);
			}
			catch
			{
				m_Status = 22;
				return false;
			}
			// Only the parent folder must exist; the file itself is created by the save.
			if (!fi.Directory.Exists)
			{
				m_Status = 1;
				return false;
			}
			if ((int)m_KanaType < 0 || (int)m_KanaType > 2)
			{
				m_KanaType = KanaType.pkKatakanaHalf;
			}

			bool ret = AddressMatcher.SaveToXml(fileName, encoding, indentation, m_bHyphen, m_KanaType, m_fs, m_Dic, m_Idx, m_TmpIndex, m_FindCount, m_TmpList);
			if (ret)
			{
				m_Status = 0;
			}
			else
			{
				m_Status = 24;
			}
			return ret;
		}

	}
}
