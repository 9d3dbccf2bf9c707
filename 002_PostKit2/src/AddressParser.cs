using System.Collections;
using Gartavan.PostKit2;

/// <summary>
/// Splits an address into prefecture and city, against the prefectures (the temp index) and the
/// cities (the index) of the dictionary.
/// </summary>
internal static class AddressParser
{
  /// <summary>
  /// A kanji address becomes full width, a kana one half-width katakana; spaces go. False when
  /// nothing is left.
  /// </summary>
  public static bool TryNormalizeAddress(SplitAddressMode mode, string address, ref string edited)
  {
    uint flags = mode == SplitAddressMode.pkKanji ? NativeMethods.LCMAP_FULLWIDTH : NativeMethods.LCMAP_KATAKANA | NativeMethods.LCMAP_HALFWIDTH;
    edited = TextConverter.TrimSpaces(TextConverter.NormalizeLocale(flags, address)).Replace(" ", "");
    return edited.Length > 0;
  }

  /// <summary>
  /// The prefecture that the address begins with: its place in the temp index, with res set past
  /// its name; -1 and res 0 when the address begins with none.
  /// </summary>
  public static int FormatConvert(SplitAddressMode mode, string address, ref int res, AddressDataTypes.AreaRecord[] tmpIndex)
  {
    for (int k = 0; k < tmpIndex.Length; k++)
    {
      string name = NameOf(mode, tmpIndex[k]);
      if (address.StartsWith(name))
      {
        res = name.Length;
        return k;
      }
    }
    res = 0;
    return -1;
  }

  /// <summary>
  /// The city that follows the prefecture at res (any prefecture's when k is -1), the longest name
  /// first: its place in the index, with res set past its name and k to its prefecture; -1 when
  /// no city stands there. In kanji mode the city names are kanjiList's.
  /// </summary>
  public static int Splitter(SplitAddressMode mode, ref int k, bool bExtend, ref int res, string address, int dicMode,
                             AddressDataTypes.AreaRecord[] idx, ArrayList kanjiList, AddressDataTypes.AreaRecord[] tmpIndex)
  {
    int found = -1;
    int length = 0;
    for (int m = 0; m < idx.Length; m++)
    {
      string name = mode == SplitAddressMode.pkKanji ? (string)kanjiList[m] : idx[m].Kana;
      if ((k < 0 || idx[m].JisCode.StartsWith(tmpIndex[k].JisCode)) && name.Length > length
          && string.CompareOrdinal(address, res, name, 0, name.Length) == 0)
      {
        found = m;
        length = name.Length;
      }
    }
    if (found >= 0)
    {
      res += length;
      k = int.Parse(idx[found].JisCode.Substring(0, 2)) - 1;
    }
    return found;
  }

  /// <summary>The JIS code and the names of city m and its prefecture.</summary>
  public static void getJis(int m, AddressDataTypes.AreaRecord[] idx, AddressDataTypes.AreaRecord[] tmpIndex, ref string jis,
                            ref string prefKana, ref string prefKanji, ref string cityKana, ref string cityKanji)
  {
    AddressDataTypes.AreaRecord pref = tmpIndex[int.Parse(idx[m].JisCode.Substring(0, 2)) - 1];
    jis = idx[m].JisCode;
    prefKana = pref.Kana;
    prefKanji = pref.Kanji;
    cityKana = idx[m].Kana;
    cityKanji = idx[m].Kanji;
  }

  internal static string NameOf(SplitAddressMode mode, AddressDataTypes.AreaRecord area)
  {
    return mode == SplitAddressMode.pkKanji ? area.Kanji : area.Kana;
  }
}
