using System;
using System.Collections;
using System.IO;
using System.Text;
using System.Windows.Forms;

internal sealed class TextConverter
{
  /// <summary>
  /// 引数の文字列から空白,tabを除去
  /// </summary>
  /// <param name="src">引数文字列</param>
  /// <returns>ReplaceString</returns>
  public static string TrimSpaces(string src)
  {
    if (src == null || src.Length < 1)
    {
      return "";
    }
    // Each ideographic space becomes two ASCII spaces and each tab one space, so interior ones
    // survive; only the ends are trimmed.
    StringBuilder sbWork = new StringBuilder(src);
    sbWork.Replace("\u3000", "  ");
    sbWork.Replace('\t', ' ');
    return sbWork.ToString().Trim();
  }

  /// <summary>
  /// convert charactor
  /// </summary>
  /// <param name="dwMapFlags">condition</param>
  /// <param name="lpSrcStr">original character string</param>
  /// <returns>converted charactor string</returns>
  public static String NormalizeLocale(uint dwMapFlags
                   , String lpSrcStr)
  {
    if (lpSrcStr == null || lpSrcStr.Length == 0)
    {
      return "";
    }

    // The first call has no buffer and only asks for the required length; with source length −1
    // that count includes the terminator. A zero from either call returns the input unchanged.
    int iValue = NativeMethods.LCMapString(1024u
                  , dwMapFlags
                   , lpSrcStr
                  , -1
                  , null
                  , 0);
    if (iValue == 0) 
    {
      return lpSrcStr;
    }

    StringBuilder sbWork = new StringBuilder(iValue);

    int iRetValue = NativeMethods.LCMapString(1024u
                   , dwMapFlags
                    , lpSrcStr
          , -1
                    , sbWork
                    , iValue);
    if (iRetValue == 0)
    {
      return lpSrcStr;
    }

    return sbWork.ToString();
  }

  /// <summary>
  /// delete front/end charactor
  /// </summary>
  /// <param name="str">search number</param>
  /// <param name="fromR">leading charactor</param>
  /// <param name="toR">last charactor</param>
  /// <returns>changed search number</returns>
  public static string TruncateAtDelimiters(string str, char fromR, char toR) 
  {
    if (str == null || str.Length < 1)
    {
      return null;
    }

    int idx;
    int count;
    // Both steps cut at the first delimiter and keep the text before it: ("12(3)4", '(', ')')
    // gives "12". A delimiter at index 0 of the current text returns null.
    StringBuilder sb_work = new StringBuilder(str);
    //head charactor
    idx = sb_work.ToString().IndexOf(fromR);
    if (idx != -1)
    {
      if (idx > 0)
      {
        count = sb_work.Length;
        sb_work.Remove(idx, (count - idx));
      }
      else 
      {
        return null;
      }
    }

    //tail charactor
    idx = sb_work.ToString().IndexOf(toR);
    if (idx != -1)
    {
      if (idx > 0)
      {
        count = sb_work.Length;
        sb_work.Remove(idx, (count - idx));
      }
      else
      {
        return null;
      }
    }
    return sb_work.ToString();
  }

  /// <summary>
  /// delete parenthesis and words in the parenthesis
  /// </summary>
  /// <param name="str">search number</param>
  /// <returns>changed search number</returns>
  public static string ExtractBracketed(string str)
  {
    if (str == null || str.Length < 1)
    {
      return null;
    }

    int idx;
    int endIdx;
    StringBuilder sb_work = new StringBuilder(str);

    // Keeps only the text after the first full-width opening parenthesis, minus the first closing
    // one, then deletes the first 「…」 span: "ab（12）cd" gives "12cd". With no opening parenthesis
    // it returns null.
    idx = sb_work.ToString().IndexOf('\uFF08');
    if (idx == -1)
    {
      return null;
    }

    sb_work.Remove(0, (idx+1));

    idx = sb_work.ToString().IndexOf('\uFF09');
    if (idx != - 1)
    {
      sb_work.Remove(idx, 1);
    }

    idx = sb_work.ToString().IndexOf('\u300C');
    if (idx !=-1)
    {
      endIdx = sb_work.ToString().IndexOf('\u300D');
      if (endIdx !=-1)
      {
        // Expects 」 after 「; otherwise the length is negative and Remove throws
        // ArgumentOutOfRangeException.
        sb_work.Remove(idx, (endIdx - idx + 1));
      }
    }
    return sb_work.ToString();
  }

  /// <summary>
  /// replace
  /// </summary>
  /// <param name="str">search number</param>
  /// <param name="exceptCount">leading count</param>
  /// <param name="rplArray">replacement table</param>
  /// <returns>adjusted search number</returns>
  public static string ApplyReplacements(string str, int exceptCount, ArrayList rplArray)
  {
    // Each rule is space-separated: token 0 is the replacement and the rest are targets. Rules
    // starting with '*' or '＊' delete the first match of each target; others replace every match
    // with token 0. The first exceptCount characters, which must not exceed str.Length, are kept
    // out and put back at the end.
    char[] cSrc;

    if (str == null || str.Length < 1)
    {
      return null;
    }

    if (rplArray.Count < 1)
    {
      return str;
    }

    int i;
    int j;
    int idx;
    StringBuilder sbWork;

    if (exceptCount == 0)
    {
      sbWork =  new StringBuilder(str);
    }
    else 
    {
      sbWork =  new StringBuilder(str.Substring(exceptCount));
    }

    
    for(i = 0; i < rplArray.Count; i++)
    {
      // The prefilter tests the rule's characters, including spaces and token 0, against the
      // unedited str, so earlier rules never change whether a later one runs.
      string src = rplArray[i].ToString();
      cSrc = src.ToCharArray();

      //find matching charactor
      if (str.IndexOfAny(cSrc, exceptCount) != -1)
      { 
        //compare charactors in the string and charactores in the first token.
        string[] work = src.Split(' ');
        for (j =1; j < work.Length; j++)
        {
          if (work[j]=="")
          {
            continue;
          }

          idx = sbWork.ToString().IndexOf(work[j]);
          if (idx != -1)
          {
            if (src[0] == '*' || src[0] == '＊')
            {
              //delete token
            sbWork.Remove(idx, work[j].Length);
            }
            else 
            {
              //adjust charactor
              sbWork.Replace(work[j], work[0]);
            }
          }
        }
      }
    }

    if (exceptCount == 0)
    {
      return sbWork.ToString();
    }
    sbWork.Insert(0, str.Substring(0, exceptCount));
    return sbWork.ToString();
  }

  /// <summary>
  /// count the charactors of str2 that are found in str1
  /// </summary>
  /// <param name="str1">search number</param>
  /// <param name="str2">charactor string</param>
  /// <returns>number of duplicate charactor</returns>
  public static int CountCommonChars(string str1, string str2)
  {
    if (str1 == null || str2 == null)
    {
      return 0;
    }

    int ret;
    int max;
    int s_len1 = str1.Length;
    int s_len2 = str2.Length;
    if (s_len1 < 1 || s_len2 < 1)
    {
      return 0;
    }

    if (s_len1 < s_len2)
    {
      max = s_len1 - 1;
    }
    else
    {
      max = s_len2 - 1;
    }

    // A miss resets the count, so the result is the length of the final unbroken run of str2
    // characters found in str1, within the shorter length: ("abc", "axb") gives 1.
    ret = 0;
    for (int i = 0; i <= max; i++) {
      if (i == s_len2)
      {
        break;
      }

      if (str1.IndexOf(str2[i]) != -1)
      {
        ret++;
      }
      else 
      {
        ret = 0;
      }
    }

    return ret;
  }

  ///<summary>Get path + file name + length</summary>
  /// <param name="pDir">Directory name</param>
  /// <param name="fileName">file name</param>
  /// <param name="pSize">size(64bit)</param>
  /// <returns>returns path with the name, returns null if there is no file</returns>

  public static string ResolveFilePath(string pDir, string fileName, ref long pSize)
  {
    StringBuilder buf = new StringBuilder();

    // pDir must be non-empty, or indexing its last character throws. A backslash is added only
    // when missing.
    if (pDir[ pDir.Length-1 ] == '\\' ){
      buf.Append(pDir + fileName);
    }
    else {
      buf.Append(pDir + @"\" + fileName);
    }

    FileInfo fileInfo = new FileInfo(buf.ToString());
    if (fileInfo.Exists) {
      pSize = fileInfo.Length;
      return buf.ToString();
    }
    // pSize is 0 whenever null is returned.
    pSize = 0;

    return null;
  }

}
