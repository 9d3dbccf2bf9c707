using System.Runtime.InteropServices;
using System.Text;

internal static class NativeMethods
{
  public const uint LCMAP_HIRAGANA = 0x100000;
  public const uint LCMAP_KATAKANA = 0x200000;
  public const uint LCMAP_HALFWIDTH = 0x400000;
  public const uint LCMAP_FULLWIDTH = 0x800000;

  [DllImport("kernel32", EntryPoint = "LCMapStringW", CharSet = CharSet.Unicode)]
  public static extern int LCMapString(uint Locale, uint dwMapFlags, string lpSrcStr, int cchSrc, StringBuilder lpDestStr, int cchDest);
}
