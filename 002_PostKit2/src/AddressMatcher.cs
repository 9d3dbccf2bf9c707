using System.Collections;
using System.IO;
using System.Text;
using System.Xml;
using Gartavan.PostKit2;

/// <summary>
/// Matches towns and reads the entries that a search found, out of the dictionary that
/// PostKit holds in memory.
/// </summary>
internal static class AddressMatcher
{
  /// <summary>The 47 prefectures, JIS 01 to 47, in kanji and in half-width kana.</summary>
  private const string Prefectures =
    "北海道 ﾎｯｶｲﾄﾞｳ 青森県 ｱｵﾓﾘｹﾝ 岩手県 ｲﾜﾃｹﾝ 宮城県 ﾐﾔｷﾞｹﾝ 秋田県 ｱｷﾀｹﾝ 山形県 ﾔﾏｶﾞﾀｹﾝ 福島県 ﾌｸｼﾏｹﾝ "
    + "茨城県 ｲﾊﾞﾗｷｹﾝ 栃木県 ﾄﾁｷﾞｹﾝ 群馬県 ｸﾞﾝﾏｹﾝ 埼玉県 ｻｲﾀﾏｹﾝ 千葉県 ﾁﾊﾞｹﾝ 東京都 ﾄｳｷｮｳﾄ 神奈川県 ｶﾅｶﾞﾜｹﾝ "
    + "新潟県 ﾆｲｶﾞﾀｹﾝ 富山県 ﾄﾔﾏｹﾝ 石川県 ｲｼｶﾜｹﾝ 福井県 ﾌｸｲｹﾝ 山梨県 ﾔﾏﾅｼｹﾝ 長野県 ﾅｶﾞﾉｹﾝ 岐阜県 ｷﾞﾌｹﾝ "
    + "静岡県 ｼｽﾞｵｶｹﾝ 愛知県 ｱｲﾁｹﾝ 三重県 ﾐｴｹﾝ 滋賀県 ｼｶﾞｹﾝ 京都府 ｷｮｳﾄﾌ 大阪府 ｵｵｻｶﾌ 兵庫県 ﾋｮｳｺﾞｹﾝ "
    + "奈良県 ﾅﾗｹﾝ 和歌山県 ﾜｶﾔﾏｹﾝ 鳥取県 ﾄｯﾄﾘｹﾝ 島根県 ｼﾏﾈｹﾝ 岡山県 ｵｶﾔﾏｹﾝ 広島県 ﾋﾛｼﾏｹﾝ 山口県 ﾔﾏｸﾞﾁｹﾝ "
    + "徳島県 ﾄｸｼﾏｹﾝ 香川県 ｶｶﾞﾜｹﾝ 愛媛県 ｴﾋﾒｹﾝ 高知県 ｺｳﾁｹﾝ 福岡県 ﾌｸｵｶｹﾝ 佐賀県 ｻｶﾞｹﾝ 長崎県 ﾅｶﾞｻｷｹﾝ "
    + "熊本県 ｸﾏﾓﾄｹﾝ 大分県 ｵｵｲﾀｹﾝ 宮崎県 ﾐﾔｻﾞｷｹﾝ 鹿児島県 ｶｺﾞｼﾏｹﾝ 沖縄県 ｵｷﾅﾜｹﾝ";

  public static AddressDataTypes.AreaRecord[] SetTempIndex()
  {
    string[] names = Prefectures.Split(' ');
    var index = new AddressDataTypes.AreaRecord[names.Length / 2];
    for (int k = 0; k < index.Length; k++)
    {
      index[k].JisCode = (k + 1).ToString("d2");
      index[k].Kanji = names[2 * k];
      index[k].Kana = names[2 * k + 1];
    }
    return index;
  }

  public static string ConvertPath(string target, string fileName)
  {
    return Path.Combine(target, fileName);
  }

  /// <summary>
  /// The town of city m that the address continues with at res, the longest name first (a name's
  /// part in brackets left out), once kanaList's replacement rules are applied to what follows
  /// res. False, with an empty Remainder, when none does.
  /// </summary>
  public static bool MatchAddressText(int k, int m, ref AddressDataTypes.MatchResult data, string address, int res, bool exact,
                                      SplitAddressMode mode, int flag, FileStream fs, AddressDataTypes.AddressRecord[] dic,
                                      AddressDataTypes.AreaRecord[] idx, AddressDataTypes.AreaRecord[] tmpIndex, ArrayList kanaList)
  {
    int found = -1;
    int length = 0;
    address = TextConverter.ApplyReplacements(address, res, kanaList);
    for (int i = idx[m].First; i < idx[m].First + idx[m].Count; i++)
    {
      string name = TownName(mode, dic[i]);
      if (name != null && name.Length > length && string.CompareOrdinal(address, res, name, 0, name.Length) == 0)
      {
        found = i;
        length = name.Length;
      }
    }
    if (found < 0)
    {
      data.Remainder = "";
      return false;
    }
    Fill(dic[found], ref data);
    data.TownKanji = TownName(SplitAddressMode.pkKanji, dic[found]);
    data.TownKana = TownName(SplitAddressMode.pkKana, dic[found]);
    data.Remainder = address.Substring(res + length);
    return true;
  }

  /// <summary>The town's name without the part in brackets: （…） in kanji, (…) in kana.</summary>
  private static string TownName(SplitAddressMode mode, AddressDataTypes.AddressRecord record)
  {
    return mode == SplitAddressMode.pkKanji
      ? TextConverter.TruncateAtDelimiters(record.TownKanji, '（', '）')
      : TextConverter.TruncateAtDelimiters(record.TownKana, '(', ')');
  }

  private static void Fill(AddressDataTypes.AddressRecord record, ref AddressDataTypes.MatchResult data)
  {
    data.TownKanji = record.TownKanji;
    data.PrefKana = record.PrefKana;
    data.CityKana = record.CityKana;
    data.TownKana = record.TownKana;
    data.Remainder = "";
    data.PostCode7 = int.Parse(record.PostCode7);
    data.PostCode5 = record.PostCode5;
    data.PrefKanji = record.PrefKanji;
    data.CityKanji = record.CityKanji;
    data.JisCode = record.JisCode;
  }

  /// <summary>Entry index of those the search found.</summary>
  public static bool MatchIndexedRecord(FileStream fs, AddressDataTypes.AddressRecord[] dic, AddressDataTypes.AreaRecord[] idx,
                                        AddressDataTypes.AreaRecord[] tmpIndex, int index, ArrayList tmpList, ref AddressDataTypes.MatchResult data)
  {
    if (index < 0 || index >= tmpList.Count)
    {
      return false;
    }
    Fill(dic[(int)tmpList[index]], ref data);
    return true;
  }

  /// <summary>The dialog's lines: the 7-digit or the old code, then the address in kanji.</summary>
  public static ArrayList SetDialogData(PostCode postCode, FileStream fs, AddressDataTypes.AddressRecord[] dic, AddressDataTypes.AreaRecord[] idx,
                                        AddressDataTypes.AreaRecord[] tmpIndex, int findCount, ArrayList tmpList)
  {
    var lines = new ArrayList();
    for (int i = 0; i < findCount; i++)
    {
      AddressDataTypes.AddressRecord record = dic[(int)tmpList[i]];
      string code = postCode == PostCode.pkPostCode5 ? record.PostCode5 : record.PostCode7.Insert(3, "-");
      lines.Add(code + "  " + record.PrefKanji + record.CityKanji + record.TownKanji);
    }
    return lines;
  }

  /// <summary>Writes the found entries as XML: one Address element each.</summary>
  public static bool SaveToXml(string fileName, Encoding encoding, int indentation, bool hyphen, KanaType kanaType, FileStream fs,
                               AddressDataTypes.AddressRecord[] dic, AddressDataTypes.AreaRecord[] idx, AddressDataTypes.AreaRecord[] tmpIndex,
                               int findCount, ArrayList tmpList)
  {
    try
    {
      using (var writer = new XmlTextWriter(fileName, encoding))
      {
        writer.Formatting = indentation > 0 ? Formatting.Indented : Formatting.None;
        writer.Indentation = indentation;
        writer.WriteStartDocument();
        writer.WriteStartElement("PostKit");
        for (int i = 0; i < findCount; i++)
        {
          var data = new AddressDataTypes.MatchResult();
          MatchIndexedRecord(fs, dic, idx, tmpIndex, i, tmpList, ref data);
          PostalCodeFormatter.ApplyKanaFlags(kanaType, ref data);
          string code = data.PostCode7.ToString("d07");
          writer.WriteStartElement("Address");
          writer.WriteElementString("PostCode7", hyphen ? code.Insert(3, "-") : code);
          writer.WriteElementString("PostCode5", data.PostCode5);
          writer.WriteElementString("JisCode", data.JisCode);
          writer.WriteElementString("PrefKanji", data.PrefKanji);
          writer.WriteElementString("CityKanji", data.CityKanji);
          writer.WriteElementString("TownKanji", data.TownKanji);
          writer.WriteElementString("PrefKana", data.PrefKana);
          writer.WriteElementString("CityKana", data.CityKana);
          writer.WriteElementString("TownKana", data.TownKana);
          writer.WriteEndElement();
        }
        writer.WriteEndElement();
      }
      return true;
    }
    catch (IOException)
    {
      return false;
    }
    catch (System.UnauthorizedAccessException)
    {
      return false;
    }
  }
}
