using System;
using System.Collections;
using System.IO;
using System.Text;

namespace Gartavan.PostKit2
{
	/// <summary>
	/// The dictionary loader and the search by postal code. The dictionary folder holds text files
	/// in UTF-8: PostKit2.dic, one entry a line (7-digit code, old code, JIS code, prefecture, city
	/// and town in half-width kana, then in kanji, tab-separated, cities kept together);
	/// PostKit2.idx, the dictionary's date; PostKit2.ix1, the replacement rules applied to an
	/// address before its city is looked up (TextConverter.ApplyReplacements).
	/// </summary>
	public partial class PostKit
	{
		/// <summary>Loads the dictionary in target unless it is loaded already; false on a missing or bad file.</summary>
		private bool Init(string target)
		{
			try
			{
				if (m_Flag < 1)
				{
					string[] lines = File.ReadAllLines(Path.Combine(target, StoreConstants.DictionaryFileName), Encoding.UTF8);
					var dic = new AddressDataTypes.AddressRecord[lines.Length];
					var idx = new ArrayList();
					for (int i = 0; i < lines.Length; i++)
					{
						string[] f = lines[i].Split('\t');
						if (f.Length != 9 || f[0].Length != 7 || f[2].Length != 5)
						{
							return false;
						}
						dic[i] = new AddressDataTypes.AddressRecord { PostCode7 = f[0], PostCode5 = f[1], JisCode = f[2], PrefKana = f[3], CityKana = f[4], TownKana = f[5], PrefKanji = f[6], CityKanji = f[7], TownKanji = f[8] };
						if (i == 0 || f[2] != dic[i - 1].JisCode)
						{
							idx.Add(new AddressDataTypes.AreaRecord { JisCode = f[2], Kanji = f[7], Kana = f[4], First = i });
						}
						var last = (AddressDataTypes.AreaRecord)idx[idx.Count - 1];
						last.Count++;
						idx[idx.Count - 1] = last;
					}
					string date = File.ReadAllText(Path.Combine(target, StoreConstants.IndexFileName)).Trim();
					string[] rules = File.ReadAllLines(Path.Combine(target, StoreConstants.SecondaryIndexFileName), Encoding.UTF8);
					if (date.Length < 1)
					{
						return false;
					}
					m_Dic = dic;
					m_Idx = (AddressDataTypes.AreaRecord[])idx.ToArray(typeof(AddressDataTypes.AreaRecord));
					m_IdxKanjiList.Clear();
					foreach (AddressDataTypes.AreaRecord city in m_Idx)
					{
						m_IdxKanjiList.Add(city.Kanji);
					}
					m_IdxKanaList.Clear();
					foreach (string rule in rules)
					{
						if (rule.Trim().Length > 0)
						{
							m_IdxKanaList.Add(rule);
						}
					}
					m_strDicDate = date;
					m_Flag = m_DicMode = 1;
				}
				m_fs = new FileStream(Path.Combine(target, StoreConstants.DictionaryFileName), FileMode.Open, FileAccess.Read, FileShare.Read);
				return true;
			}
			catch (IOException)
			{
				return false;
			}
			catch (UnauthorizedAccessException)
			{
				return false;
			}
		}

		/// <summary>
		/// Finds the entries whose 7-digit code begins with PostCode7 (3 to 7 digits, a hyphen
		/// allowed after the third). ErrorStatus: 3 with no dictionary, 8 for a malformed code, 4
		/// when none is found.
		/// </summary>
		public bool Find()
		{
			m_TmpList.Clear();
			m_FindCount = 0;
			if (!m_bOpened || m_Flag < 1)
			{
				m_Status = 3;
				return false;
			}
			string code = TextConverter.NormalizeLocale(0x400000, m_strPostCode7).Trim();
			if (PostalCodeFormatter.ValidatePostalCode(ref code, 3) < 1)
			{
				m_Status = 8;
				return false;
			}
			for (int i = 0; i < m_Dic.Length; i++)
			{
				if (m_Dic[i].PostCode7.StartsWith(code))
				{
					m_TmpList.Add(i);
				}
			}
			m_FindCount = m_TmpList.Count;
			m_Status = (short)(m_FindCount > 0 ? 0 : 4);
			return m_FindCount > 0;
		}

		/// <summary>Sets the address properties from a read entry, the kana in the chosen KanaType.</summary>
		private void ClearOutFields(AddressDataTypes.MatchResult data)
		{
			ClearOutFields(false);
			PostalCodeFormatter.ApplyKanaFlags(m_KanaType, ref data);
			m_strPostCode7 = data.PostCode7.ToString("d07");
			if (m_bHyphen)
			{
				m_strPostCode7 = m_strPostCode7.Insert(3, "-");
			}
			m_strPostCode5 = data.PostCode5;
			m_strPrefKanji = data.PrefKanji;
			m_strCityKanji = data.CityKanji;
			m_strTownKanji = data.TownKanji;
			m_strPrefKana = data.PrefKana;
			m_strCityKana = data.CityKana;
			m_strTownKana = data.TownKana;
			m_strJisCode = data.JisCode;
		}
	}
}
