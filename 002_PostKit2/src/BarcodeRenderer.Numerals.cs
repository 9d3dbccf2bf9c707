/// <summary>
/// Kanji numerals in the rest of an address become digits before the barcode is built.
/// </summary>
internal sealed partial class BarcodeRenderer
{
  /// <summary>
  /// One rule for each run of kanji numerals (cntChar) in str, in order, at most ten; false when
  /// there is none.
  /// </summary>
  private static bool GetAlphaNumTable(string str, ref ReplaceRule[] rules)
  {
    int count = 0;
    int i = 0;
    while (i < str.Length && count < rules.Length)
    {
      int start = i;
      while (i < str.Length && bcd(str[i]) != -1)
      {
        i++;
      }
      if (i > start)
      {
        rules[count].Text = str.Substring(start, i - start);
        rules[count].Enabled = true;
        count++;
      }
      else
      {
        i++;
      }
    }
    return count > 0;
  }

  /// <summary>The first place of the rule's numerals in str takes their value in digits: 二十三 gives 23.</summary>
  private static void Replace(ref string str, ReplaceRule rule)
  {
    int idx = str.IndexOf(rule.Text);
    if (idx != -1)
    {
      str = str.Substring(0, idx) + createModData(rule.Text).ToString() + str.Substring(idx + rule.Text.Length);
    }
  }
}
