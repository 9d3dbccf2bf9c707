using Gartavan.PostKit2;

internal static class PostalCodeFormatter
{
  /// <summary>
  /// Turns the prefecture's, the city's and the town's kana of a result into the chosen kind.
  /// </summary>
  public static void ApplyKanaFlags(KanaType kanaType, ref AddressDataTypes.MatchResult data)
  {
    uint flags;
    switch (kanaType)
    {
      case KanaType.pkKatakanaFull:
        flags = NativeMethods.LCMAP_KATAKANA | NativeMethods.LCMAP_FULLWIDTH;
        break;
      case KanaType.pkHiragana:
        flags = NativeMethods.LCMAP_HIRAGANA | NativeMethods.LCMAP_FULLWIDTH;
        break;
      default:
        flags = NativeMethods.LCMAP_KATAKANA | NativeMethods.LCMAP_HALFWIDTH;
        break;
    }
    data.PrefKana = TextConverter.NormalizeLocale(flags, data.PrefKana);
    data.CityKana = TextConverter.NormalizeLocale(flags, data.CityKana);
    data.TownKana = TextConverter.NormalizeLocale(flags, data.TownKana);
  }

  /// <summary>
  /// Checks a postal code of minDigits to 7 half-width digits, with a hyphen allowed after the
  /// third, and drops that hyphen. Returns the number of digits, or 0 when the code is malformed.
  /// </summary>
  public static int ValidatePostalCode(ref string code, int minDigits)
  {
    if (code == null)
    {
      return 0;
    }
    string digits = code.Length > 4 && code[3] == '-' ? code.Remove(3, 1) : code;
    if (digits.Length < minDigits || digits.Length > 7)
    {
      return 0;
    }
    foreach (char c in digits)
    {
      if (c < '0' || c > '9')
      {
        return 0;
      }
    }
    code = digits;
    return digits.Length;
  }
}
