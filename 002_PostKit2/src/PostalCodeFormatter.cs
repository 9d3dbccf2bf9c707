using Gartavan.PostKit2;

internal static class PostalCodeFormatter
{
  private const uint LCMAP_HIRAGANA = 0x100000;
  private const uint LCMAP_KATAKANA = 0x200000;
  private const uint LCMAP_HALFWIDTH = 0x400000;
  private const uint LCMAP_FULLWIDTH = 0x800000;

  /// <summary>
  /// Turns the prefecture's, the city's and the town's kana of a result into the chosen kind.
  /// </summary>
  public static void ApplyKanaFlags(KanaType kanaType, ref AddressDataTypes.MatchResult data)
  {
    uint flags;
    switch (kanaType)
    {
      case KanaType.pkKatakanaFull:
        flags = LCMAP_KATAKANA | LCMAP_FULLWIDTH;
        break;
      case KanaType.pkHiragana:
        flags = LCMAP_HIRAGANA | LCMAP_FULLWIDTH;
        break;
      default:
        flags = LCMAP_KATAKANA | LCMAP_HALFWIDTH;
        break;
    }
    data.Prefecture = TextConverter.NormalizeLocale(flags, data.Prefecture);
    data.Town = TextConverter.NormalizeLocale(flags, data.Town);
    data.NumberText = TextConverter.NormalizeLocale(flags, data.NumberText);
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
