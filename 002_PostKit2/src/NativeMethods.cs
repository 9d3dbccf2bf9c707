using System.Runtime.InteropServices;
using System.Text;

internal static class NativeMethods
{
  [DllImport("kernel32", EntryPoint = "LCMapStringW", CharSet = CharSet.Unicode)]
  public static extern int LCMapString(uint Locale, uint dwMapFlags, string lpSrcStr, int cchSrc, StringBuilder lpDestStr, int cchDest);
}
