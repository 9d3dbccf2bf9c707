/*
 * Turns a search number into a barcode, either as a spaced symbol string (Encode) or as a drawn
 * bitmap (RenderImage), and SaveBarcodeImage writes such images to BMP or PNG files. Encode cleans
 * the text through replacement rules and several passes that turn letters and separators into
 * hyphens. It then maps digits, hyphens and letters to symbols, and in SPC mode sums their values
 * for a modulo-19 check. RenderImage always draws a start pattern, exactly 20 symbols of three
 * bars each, a check symbol and a stop pattern. Its bars use four shapes cut from three height
 * bands, and GetBarSize and SetModTable must fill the layout before drawing, since the layout is
 * passed by value to every helper while one drawing point, passed by ref, moves right. Separately,
 * bcd, createModData and bitcount parse kanji numerals into a number of up to four digits.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Text;
using Gartavan.PostKit2;

internal sealed partial class BarcodeRenderer
{
  /// <summary>
  /// Pixel geometry for one render. Origin holds the x and y dpi, not a position, and Scale is the
  /// size factor; both feed MmToPixel. After SetModTable, UpperHeight + MainHeight + LowerHeight
  /// always equals Pitch.
  /// </summary>
  private struct BarcodeLayout
  {
    public BarcodeLayout(Point origin, double scale, int upperHeight, int mainHeight, int lowerHeight, int pitch, int barWidth)
    {
      this.Origin = origin;
      this.Scale = scale;
      this.UpperHeight = upperHeight;
      this.MainHeight = mainHeight;
      this.LowerHeight = lowerHeight;
      this.Pitch = pitch;
      this.BarWidth = barWidth;
    }
    public Point Origin;
    public double Scale;
    public int UpperHeight;
    public int MainHeight;
    public int LowerHeight;
    public int Pitch;
    /// <summary>
    /// BarWidth is the filled width of every bar in pixels, and Pitch is the full bar height that
    /// OutputDataM fills.
    /// </summary>
    public int BarWidth;
  }

  /// <summary>
  /// Encode fills ten of these and applies only the entries whose Enabled flag is set.
  /// </summary>
  private struct ReplaceRule
  {
    public string Text;
    public bool Enabled;
  }

  /// <summary>
  /// The number of data symbols RenderImage draws between the start pattern and the check symbol;
  /// any unused symbols are filled with control 4.
  /// </summary>
  private const short MAXBARCNT = 20;
  private const short SLOT_HUNDREDS = 1;
  /// <summary>
  /// The number of entries bcd searches, matching the 13 characters in cntChar.
  /// </summary>
  private const short cntW = 13;
  /// <summary>
  /// Bar height in the units MmToPixel takes; with 300 dpi and scale 10 it becomes
  /// floor(36*10/100/25.4*300+0.5) = 43 pixels.
  /// </summary>
  private const int BARHEIGHT = 36;
  private const int BARWIDTH = 24;
  /// <summary>
  /// Horizontal step between bars in layout units, and also the x of the first bar, so the drawing
  /// starts one step in from the left edge.
  /// </summary>
  private const int SPACEW = 12;
  private const int MARGINLINEH = 6;
  private const int MARGINLINEW = 6;
  private const int ERR_MAKE_BMP_NET = 23;
  private const short HYPHENCODE = 10;
  /// <summary>
  /// The most characters of the cleaned code that Encode takes, and the symbol count that SPC mode
  /// fills up to with CC4.
  /// </summary>
  private const short MAXCODECNT = 13;

  /// <summary>
  /// The index of each character is the value bcd returns, so 0–9 are digits and indexes 10, 11 and
  /// 12 are the multipliers that createModData sends to the tens, hundreds and thousands slots.
  /// </summary>
  private static char[] cntChar = new char[]{
    '〇', '一', '二', '三', '四', '五', '六', '七', '八', '九', '十', '百', '千'
  };

  /// <summary>
  /// Slots 0 to 3 of the four-character array that bitcount fills, with thousands leftmost and ones
  /// at index 3.
  /// </summary>
  private const short SLOT_THOUSANDS = 0;
  private const short SLOT_TENS = 2;
  private const short SLOT_ONES = 3;

  /// <summary>
  /// Normalize input code 運送便コード変換
  /// </summary>
  /// <param name="barString"></param>
  /// <returns>normalized code</returns>
  public static string Encode(string barString, string searchNo, bool isSpc)
  {
    int i;
    int checkDigit = 0;
    int code;

    // With no search number, barString comes back as is, without the STC prefix or a check symbol.
    if (searchNo == null || searchNo.Length < 1)
    {
      return barString;
    }

    // Upper-casing first lets the later A–Z range checks also catch lower-case input.
    String tranStr = searchNo.ToUpper();
    ReplaceRule[] avChar = new ReplaceRule[10];

    //replace alpha & num charactors
    if (GetAlphaNumTable(tranStr, ref avChar))
    {
      // Rules run in index order 0 to 9, and only when GetAlphaNumTable reports success.
      for (i = 0; i < 10; i++)
      {
        if (avChar[i].Enabled)
        {
          Replace(ref tranStr, avChar[i]);
        }
      }
    }

    StringBuilder tmp = new StringBuilder();

    //remove unnecessary charactor
    for (i = 0; i < tranStr.Length; i++)
    {
      // These four separators are dropped outright, so "12/34" becomes "1234" with no hyphen.
      if (tranStr[i] != '&' && tranStr[i] != '/'
        && tranStr[i] != '･' && tranStr[i] != '.')
      {
        tmp.Append(tranStr[i]);
      }
    }

    //Alpha -> '-'(two continuous Alpha), removing repeatable '-'
    int alphaCnt = 0; 
    int pre = 0;
    tranStr = tmp.ToString();
    tmp.Length = 0;
    char alpha = ' ';

    // A single letter is kept, and a run of two or more letters becomes one '-'. Any other
    // non-digit, non-hyphen character sets pre, which emits a '-' before the next non-letter
    // character, after any pending letter run. For example, "12AB3" gives "12-3" and "1#A2" gives
    // "1A-2".
    for (i = 0; i < tranStr.Length; i++)
    {
      if (tranStr[i] >= 'A' && tranStr[i] <= 'Z')
      {
        alphaCnt++;
        alpha = tranStr[i];
      }
      else
      {
        if (alphaCnt > 0)
        {
          if (alphaCnt >= 2)
          {
            tmp.Append('-');
          }
          else
          {
            tmp.Append(alpha);
          }
          alphaCnt = 0;
        }
        if (pre > 0)
        {
          tmp.Append('-');
          pre = 0;
        }
        if ((tranStr[i] >= '0' && tranStr[i] <= '9') || tranStr[i] == '-')
        {
          tmp.Append(tranStr[i]);
        }
        else
        {
          pre++;
        }
      }
    }
    // Flushes a letter run at the end of the text. A pending pre is not flushed, so trailing
    // characters such as "12#" simply vanish.
    if (alphaCnt > 0)
    {
      if (alphaCnt >= 2)
      {
        tmp.Append('-');
      }
      else
      {
        tmp.Append(alpha);
      }
    }
    tranStr = tmp.ToString();
    tmp.Length = 0;

    //remove continuous '-' at the head
    if (tranStr.Length > 0 && tranStr[0] == '-')
    {
      for (i = 1; i < tranStr.Length; i++)
      {
        if (tranStr[i] != '-')
        {
          break;
        }
      }
      alphaCnt = i;
    }
    else
    {
      alphaCnt = 0;
    }

    //remove continuous '-'
    bool isRemove = false;
    pre = 0;
    // Collapses each hyphen run into one '-', but drops the run when it touches a letter on either
    // side; isRemove marks that the last char kept was a letter. For example, "1--2" gives "1-2"
    // and "1-A-2" gives "1A2". Trailing hyphens are never flushed.
    for (i = alphaCnt; i < tranStr.Length; i++)
    {
      if (tranStr[i] == '-')
      {
        pre++;
        continue;
      }
      if (isRemove)
      {
        isRemove = false;
        pre = 0;
      }
      if (pre > 0)
      {
        if (tranStr[i] >= 'A' && tranStr[i] <= 'Z')
        {
          isRemove = true;
          tmp.Append(tranStr[i]);
          continue;
        }
        tmp.Append('-');
        pre = 0;
      }
      tmp.Append(tranStr[i]);
      if (tranStr[i] >= 'A' && tranStr[i] <= 'Z')
      {
        isRemove = true;
      }
    }

    //remove 'F' & '1-' character
    for (i = 0; i < tmp.Length; i++)
    {
      if (tmp[i] == 'F' && i != 0)
      {
        if (i == tmp.Length - 1)
        {
          if (tmp[i - 1] >= '0' && tmp[i - 1] <= '9')
          {
            tmp.Remove(i, 1);
          }
        }
        else
        {
          if (tmp[i + 1] != '-')
          {
            tmp[i] = '-';
          }
        }
      }
    }

    //adjust '-' for charactor which described by japanese 'Kanji'
    for (i = 0; i < tmp.Length; i++)
    {
      // A letter with a hyphen on both sides loses both hyphens ("1-B-2" gives "1B2"). They are
      // blanked to spaces, not removed, so the indexes in this loop stay valid, and the next pass
      // strips the spaces.
      if (i > 0 && i < tmp.Length-1
        && tmp[i] >= 'A' && tmp[i] <= 'Z' && tmp[i-1]=='-' && tmp[i+1]=='-')
      {
        tmp[i - 1] = ' ';
        tmp[i + 1] = ' ';
      }
    }


    //remove spaces
    tranStr = tmp.ToString();
    tmp.Length = 0;
    for (i = 0; i < tranStr.Length; i++)
    {
      if (tranStr[i] != ' ')
      {
        tmp.Append(tranStr[i]);
      }
    }

    StringBuilder bCode = new StringBuilder();

    // SPC mode writes a symbol string: an "STC " prefix, space-separated control symbols, CC4
    // filler and a check symbol.
    if (isSpc)
    {
      bCode.Append("STC ");
    }

    // barString is copied as is and each of its characters is added to the check sum.
    // Convert.ToInt32 throws FormatException on any non-digit here.
    for (i = 0; i < barString.Length; i++)
    {
      bCode.Append(barString[i]);
      checkDigit += Convert.ToInt32(barString[i].ToString());
    }

    // Only the first 13 characters of the cleaned code are encoded; the rest are dropped.
    if (tmp.Length > MAXCODECNT)
    {
      pre = MAXCODECNT;
    }
    else
    {
      pre = tmp.Length;
    }

    // alphaCnt now counts emitted symbols, passed as pc, and isRemove now means "a letter's digit
    // was just written, so space before the next digit or hyphen".
    alphaCnt = 0;

    isRemove = false;
    for (i = 0; i < pre; i++)
    {
      // AppendCode writes the symbols for one character and returns its weight: digits their
      // value, '-' 10, and letters 11–13 plus their offset.
      checkDigit += AppendCode(tmp[i], ref bCode, ref alphaCnt, ref isRemove, isSpc);
    }

    if (isSpc)
    {
      // Fills up to 13 symbols with CC4, each weighing 14. Letters take two symbols, so the count
      // can already reach or pass 13, and then nothing is added.
      for (i = 0; i < MAXCODECNT - alphaCnt; i++)
      {
        bCode.Append(" CC4");
        checkDigit += 14;
      }

      // The check value makes the total a multiple of 19. For example, a sum of 50 gives 57 − 50 =
      // 7.
      code = CountCheck(checkDigit);
      // A separating space is added unless the string already ends in '-'.
      if (bCode[bCode.Length - 1] != '-')
      {
        bCode.Append(' ');
      }

      // Check values 10 to 18 become "-" and CC1 to CC8. Values 0 to 9 are written as digits.
      bCode.Append(CheckToString(code));
      bCode.Append(" SPC");
    }

    // Without isSpc the result is barString followed by the cleaned code, with letters kept as
    // letters and no filler or check symbol.
    return bCode.ToString();
  }


  /// <summary>
  /// return barcode image
  /// </summary>
  /// <param name="SearchNo">運送便コード</param>
  /// <param name="cFro">foreground color</param>
  /// <param name="cBac">background color</param>
  /// <param name="Type">rotation</param>
  /// <param name="px">dpi(x)</param>
  /// <param name="py">dpi(y)</param>
  /// <param name="FontSize">font size</param>
  /// <param name="err">error buffer</param>
  /// <returns>barcode image</returns>
  public static Image RenderImage(	   string SearchNo
                 , Color cFro
        , Color cBac
    , RotateType Type
        , int px
        , int py
        , double FontSize
        , ref short err
                  , bool isSpc
                    ) 
  {
    //setting up fundamental parameter
    int modD, pc, cnt, Width, Height;
    // Origin carries the x/y dpi. BarWidth is MmToPixel of MARGINLINEH (6 units), half the SPACEW
    // pitch of 12, so bars and gaps have equal width before rounding.
    BarcodeLayout infoBar = new BarcodeLayout(new Point(px, py), FontSize, 0, 0, 0, 0, 0);
    infoBar.BarWidth = MmToPixel(infoBar.Origin.X, infoBar.Scale, MARGINLINEH);

    //setting up reference start point
    Point pointTop = new Point(SPACEW, 0);

    //adjust bar position
    Width = Height = 0;
    // Height comes from BARHEIGHT and the y dpi, and width from a fixed 822 units and the x dpi.
    // There are 67 bars (2 start, 20×3 data, 3 check, 2 stop): the last one starts at 12 + 66×12 =
    // 804 and ends at 810, leaving a 12-unit margin on each side.
    GetBarSize(infoBar, ref Width, ref Height);
    // Must run before any drawing, because every bar helper reads the band heights and Pitch from
    // the copy of infoBar it receives.
    SetModTable(Height, ref infoBar);

    Bitmap img = null;
    Graphics g = null;
    Brush brushfront = null;

    try
    {
      // If the scaled width or height rounds to zero, the Bitmap constructor throws
      // ArgumentException, which passes out after the finally block.
      img = new Bitmap(Width, Height, PixelFormat.Format32bppArgb);
      // Stores the dpi in the bitmap so a saved file keeps the resolution the bars were scaled
      // for.
      img.SetResolution(px, py);

      g = Graphics.FromImage(img);
      using (Brush brushback = new SolidBrush(cBac)) g.FillRectangle(brushback, new Rectangle(0, 0, Width, Height));
      // The rectangles built from MmToPixel are device pixels, so the page unit must be Pixel.
      g.PageUnit = GraphicsUnit.Pixel;

      brushfront = new SolidBrush(cFro);

      // modD is the running sum of symbol weights for the check symbol, and pc counts the data
      // symbols drawn so far.
      modD = pc = 0;

      //start sign
      OutputDataW(infoBar, ref pointTop, brushfront, g);
      // Characters other than '-', digits and A–Z are skipped without drawing or counting.
      for(cnt = 0; cnt < SearchNo.Length ; cnt++)
      {
        if (SearchNo[cnt] == '-')
        {
          //output 'hypen'
          OutputDataHypen(infoBar, ref pointTop, brushfront, g);
          modD += HYPHENCODE;
          pc++;
        }
        else if (SearchNo[cnt] >= '0' && SearchNo[cnt] <= '9')
        {
          //output number
          OutputNumber(SearchNo[cnt], infoBar, ref pointTop, brushfront, g);
          modD += Convert.ToInt32(SearchNo[cnt].ToString());
          pc++;
        }
        else if (SearchNo[cnt] >= 'A' && SearchNo[cnt] <= 'J')
        {
          //control charactor 1
          OutputDataE('1', infoBar, ref pointTop, brushfront, g);
          modD += 11;
          pc++;

          //output data 1
          if (pc != MAXBARCNT)
          {
            int tmp = SearchNo[cnt] - 'A';
            string str = tmp.ToString();

            OutputNumber(str[0], infoBar, ref pointTop, brushfront, g);
            modD += tmp;
            pc++;
          }
        }
        else if (SearchNo[cnt] >= 'K' && SearchNo[cnt] <= 'T')
        {
          //control charactor 2
          OutputDataE('2', infoBar, ref pointTop, brushfront, g);
          modD += 12;
          pc++;

          //output data 2
          if (pc != MAXBARCNT)
          {
            int tmp = SearchNo[cnt] - 'K';
            string str = tmp.ToString();

            OutputNumber(str[0], infoBar, ref pointTop, brushfront, g);
            modD += tmp;
            pc++;
          }
        }
        else if (SearchNo[cnt] >= 'U' && SearchNo[cnt] <= 'Z')
        {
          //control charactor 3
          OutputDataE('3', infoBar, ref pointTop, brushfront, g);
          modD += 13;
          pc++;

          //output data 3
          if (pc != MAXBARCNT)
          {
            int tmp = SearchNo[cnt] - 'U';
            string str = tmp.ToString();

            OutputNumber(str[0], infoBar, ref pointTop, brushfront, g);
            modD += tmp;
            pc++;
          }
        }
        // A letter can take pc only up to 20, because its digit is skipped at 20, so this stop
        // gives exactly 20 data symbols.
        if (pc >= MAXBARCNT)
        {
          break;
        }
      }

      //output control charactor 4
      for (cnt = pc; cnt < MAXBARCNT; cnt++)
      {
        OutputDataE('4', infoBar, ref pointTop, brushfront, g);
        modD += 14;
      }

      // CountCheck gives 0 to 18. For example, a modD of 41 gives 57 − 41 = 16, which the int
      // overload draws as control 6.
      cnt = CountCheck(modD);
      OutputNumber(cnt, infoBar, ref pointTop, brushfront, g);

      OutputDataLastW(infoBar, ref pointTop, brushfront, g);

      // In GDI+, RotateFlipType turns clockwise, so pkRotate90 (Rotate270) is a quarter turn
      // counterclockwise and pkRotate270 is a quarter turn clockwise. Both swap the width and
      // height.
      switch (Type)
      {
        case RotateType.pkRotate90:
          img.RotateFlip(RotateFlipType.Rotate270FlipNone);
          break;          
        case RotateType.pkRotate180:
          img.RotateFlip(RotateFlipType.Rotate180FlipNone);
          break;          
        case RotateType.pkRotate270:
          img.RotateFlip(RotateFlipType.Rotate90FlipNone);
          break;          
        default:
        break;
      }
    }
    finally
    {
      // Only the drawing objects are disposed here; the bitmap goes to the caller, who must
      // dispose it.
      if (g != null) g.Dispose();
      if (brushfront != null) brushfront.Dispose();
    }

    if (img != null)
    {
      err = 0;
    }
    else
    {
      err = ERR_MAKE_BMP_NET;
    }

    return img;
  }

  /// <summary>
  /// count check digit
  /// </summary>
  /// <param name="cnt">sum of characters</param>
  /// <returns>check digit</returns>
  private static int CountCheck(int cnt)
  {
    // Rounds the sum up to the next multiple of 19 and returns the gap, so the result is always 0
    // to 18. For example, 50 gives 3×19 − 50 = 7, and 38 gives 0.
    int res  = cnt % 19;
    int check;
    
    if (res == 0){
      check = 0;
    }
    else {
      check = (cnt/19 + 1)*19 - cnt;
    }
    return check;
  }

  /// <summary>
  /// Turns a check value into its text in the symbol string. Values 19 and up fall to the digit
  /// form, but CountCheck never produces them.
  /// </summary>
  private static string CheckToString(int no)
  {
    string ret;
    switch(no)
    {
      case HYPHENCODE:
        ret = "-";
        break;
      case 11:
        ret = "CC1";
    break;
      case 12:
        ret = "CC2";
    break;
      case 13:
        ret = "CC3";
    break;
      case 14:
        ret = "CC4";
    break;
      case 15:
        ret = "CC5";
    break;
      case 16:
        ret = "CC6";
    break;
      case 17:
        ret = "CC7";
    break;
      case 18:
        ret = "CC8";
    break;
      default:
    ret = no.ToString();
    break;
    }

    return ret;
  }

  /// <summary>
  /// Writes one character's symbols to ret and returns its check weight. pc counts symbols and
  /// append carries the spacing state. In SPC mode 'C' writes " CC1 2", adds two to pc and returns
  /// 13, and the next digit or hyphen gets a leading space. Outside SPC mode the letter itself is
  /// written, but pc and the weight are the same.
  /// </summary>
  private static int AppendCode(char c, ref StringBuilder ret, ref int pc, ref bool append, bool isSpc)
  {
    int n;

    if (c >= '0' && c <= '9')
    {
      if (append)
      {
        ret.Append(' ');
      }
      ret.Append(c);
      pc++;
      append = false;
      return Convert.ToInt32(c.ToString());
    }

    if (c == '-')
    {
      if (append)
      {
        ret.Append(' ');
      }
      ret.Append(c);
      pc++;
      append = false;
      return HYPHENCODE;
    }

    int sum = 0;
    if (c >= 'A' && c <= 'J')
    {
      if (isSpc)
      {
        ret.Append(" CC1");
        sum = 11;
        pc++;
        // When the control symbol is the 13th, the offset digit is left out and only its weight of
        // 11 is returned.
        if (pc != MAXCODECNT)
        {
          n = c - 'A';
          sum += n;
          ret.Append(' ');
          ret.Append(n.ToString());
          pc++;
        }
        append = true;
      }
      else
      {
        sum = 11;
        pc++;
        if (pc != MAXCODECNT)
        {
          n = c - 'A';
          sum += n;
          pc++;
        }
        ret.Append(c);
        append = false;
      }
      return sum;
    }

    if (c >= 'K' && c <= 'T')
    {
      if (isSpc)
      {
        ret.Append(" CC2");
        sum = 12;
        pc++;
        if (pc != MAXCODECNT)
        {
          n = c - 'K';
          sum += n;
          ret.Append(' ');
          ret.Append(n.ToString());
          pc++;
        }
        append = true;
      }
      else
      {
        sum = 12;
        pc++;
        if (pc != MAXCODECNT)
        {
          n = c - 'K';
          sum += n;
          pc++;
        }
        ret.Append(c);
        append = false;
      }
      return sum;
    }

    if (c >= 'U' && c <= 'Z')
    {
      if (isSpc)
      {
        ret.Append(" CC3");
        sum = 13;
        pc++;
        if (pc != MAXCODECNT)
        {
          n = c - 'U';
          sum += n;
          ret.Append(' ');
          ret.Append(n.ToString());
          pc++;
        }
        append = true;
      }
      else
      {
        sum = 13;
        pc++;
        if (pc != MAXCODECNT)
        {
          n = c - 'U';
          sum += n;
          pc++;
        }
        ret.Append(c);
        append = false;
      }
    }
    // Characters outside digits, hyphen and A–Z reach here with sum 0 and leave ret, pc and append
    // unchanged.
    return sum;
  }

  /// <summary>
  /// output number of search number
  /// </summary>
  /// <param name="num">number of search number</param>
  /// <param name="setting">bar code information</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputNumber(int num, BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    String str;

    // Values 10 to 18 draw the hyphen or a control symbol. Any other value is drawn as its first
    // decimal digit, which for 0 to 9 is the value itself.
    switch (num)
    {
      case HYPHENCODE:
        //output hyphen(-)
        OutputDataHypen(setting, ref drawingPoint, b, g);
        break;          
      case 11:
        //output data(1)
        OutputDataE('1', setting, ref drawingPoint, b, g);
        break;          
      case 12:
        //output data(2)
        OutputDataE('2', setting, ref drawingPoint, b, g);
        break;          
      case 13:
        //output data(3)
        OutputDataE('3', setting, ref drawingPoint, b, g);
        break;          
      case 14:
        //output data(4)
        OutputDataE('4', setting, ref drawingPoint, b, g);
        break;          
      case 15:
        //output data(5)
        OutputDataE('5', setting, ref drawingPoint, b, g);
        break;          
      case 16:
        //output data(6)
        OutputDataE('6', setting, ref drawingPoint, b, g);
        break;          
      case 17:
        //output data(7)
        OutputDataE('7', setting, ref drawingPoint, b, g);
        break;          
      case 18:
        //output data(8)
        OutputDataE('8', setting, ref drawingPoint, b, g);
        break;          
      default:
        str = num.ToString();
        OutputNumber(str[0], setting, ref drawingPoint, b, g);
        break;
    }
  }

  /// <summary>
  /// output number of barcode(0-9)
  /// </summary>
  /// <param name="num">number of barcode(0-9)</param>
  /// <param name="setting">bar code information</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputNumber(char num, BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    // Each digit is three bars, drawn left to right from the four shapes. A character not listed
    // draws nothing and leaves drawingPoint where it was.
    switch (num)
    {
      case '1':
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        break;
      case '2':
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        break;
      case '3':
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        break;
      case '4':
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        break;
      case '5':
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        break;
      case '6':
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        break;
      case '7':
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        break;
      case '8':
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        break;
      case '9':
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        break;
      case '0':
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        break;
    }
  }

  /// <summary>
  /// output special charactor
  /// </summary>
  /// <param name="setting">bar code information</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataHypen(BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g) 
  {
    // Middle band, full bar, middle band.
    OutputDataPlus(setting, ref drawingPoint, b, g);
    OutputDataM(setting, ref drawingPoint, b, g);
    OutputDataPlus(setting, ref drawingPoint, b, g);
  }

  /// <summary>
  /// output special charactor
  /// </summary>
  /// <param name="c">command charactor</param>
  /// <param name="setting">bar code information</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataE(char c, BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    // Control symbols use the same four shapes in other orders. Only '1' to '4' come from
    // RenderImage's letters and filler, and '5' to '8' come only from check values.
    switch (c)
    {
      case '1':
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        break;
      case '2':
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        break;
      case '3':
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        break;
      case '4':
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        break;
      case '5':
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        break;
      case '6':
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataMinus(setting, ref drawingPoint, b, g);
        OutputDataSmall(setting, ref drawingPoint, b, g);
        break;
      case '7':
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataPlus(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        break;
      case '8':
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        OutputDataM(setting, ref drawingPoint, b, g);
        break;
     }
  }

  /// <summary>
  /// output start charactor
  /// </summary>
  /// <param name="setting">bar code information</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataW(BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    // Full bar then lower bar; OutputDataLastW is its mirror image.
    OutputDataM(setting, ref drawingPoint, b, g);
    OutputDataSmall(setting, ref drawingPoint, b, g);
  }

  /// <summary>
  /// output last charactor
  /// </summary>
  /// <param name="setting">bar code information</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataLastW(BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    OutputDataSmall(setting, ref drawingPoint, b, g);
    OutputDataM(setting, ref drawingPoint, b, g);
  }

  /// <summary>
  /// one of charactor patterns
  /// </summary>
  /// <param name="setting">bar code information</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataM(BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    // Full-height bar. The drawing point stays in layout units and is turned into pixels for each
    // bar from its absolute x, so rounding error stays within half a pixel and never builds up
    // across the 67 bars.
    Point pointTemp = adjustPointToBarOffset(setting, drawingPoint);
    g.FillRectangle(b, new Rectangle(pointTemp.X, pointTemp.Y, setting.BarWidth, setting.Pitch));
    drawingPoint.X = drawingPoint.X + SPACEW;
  }

  /// <summary>
  /// one of charactor patterns
  /// </summary>
  /// <param name="setting">バーコード情報</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataPlus(BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    // Middle band only, starting UpperHeight below the top.
    Point pointTemp = adjustPointToBarOffset(setting, drawingPoint);
    pointTemp.Y = 	pointTemp.Y + setting.UpperHeight;
    g.FillRectangle(b, new Rectangle(pointTemp.X, pointTemp.Y, setting.BarWidth, setting.MainHeight));
    drawingPoint.X = drawingPoint.X + SPACEW;
  }

  /// <summary>
  /// one of charactor patterns
  /// </summary>
  /// <param name="setting">バーコード情報</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataMinus(BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    // Upper and middle bands, from the top down.
    Point pointTemp = adjustPointToBarOffset(setting, drawingPoint);
    g.FillRectangle(b, new Rectangle(pointTemp.X, pointTemp.Y, setting.BarWidth, setting.UpperHeight + setting.MainHeight));
    drawingPoint.X = drawingPoint.X + SPACEW;
  }

  /// <summary>
  /// one of charactor patterns
  /// </summary>
  /// <param name="setting">バーコード情報</param>
  /// <param name="drawingPoint">drawing point</param>
  /// <param name="b">brush</param>
  /// <param name="g">graphic</param>
  private static void OutputDataSmall(BarcodeLayout setting, ref Point drawingPoint, Brush b, Graphics g)
  {
    // Middle and lower bands, starting UpperHeight below the top.
    Point pointTemp = adjustPointToBarOffset(setting, drawingPoint);
    pointTemp.Y = 	pointTemp.Y + setting.UpperHeight;
  
    g.FillRectangle(b, new Rectangle(pointTemp.X, pointTemp.Y, setting.BarWidth, setting.MainHeight + setting.LowerHeight));  
  
  drawingPoint.X = drawingPoint.X + SPACEW;
  }

  /// <summary>
  /// adjust points to adapt to size
  /// </summary>
  /// <param name="setting">バーコード情報</param>
  /// <param name="drawingPoint">描画起点ポイント</param>
  /// <returns>ポイント情報</returns>
  private static Point adjustPointToBarOffset(BarcodeLayout setting, Point drawingPoint)
  {
    // Each axis uses its own dpi from Origin. drawingPoint is a value copy, so the caller's point
    // keeps its layout units.
    int shiftX = MmToPixel(setting.Origin.X, setting.Scale, drawingPoint.X);
    int shiftY = MmToPixel(setting.Origin.Y, setting.Scale, drawingPoint.Y);

    drawingPoint.X = shiftX;
    drawingPoint.Y = shiftY;

    return drawingPoint;
  }

  /// <summary>
  /// change scale(mm <=> pxel)
  /// </summary>
  /// <param name="dpi">dpi</param>
  /// <param name="size">fontsize</param>
  /// <param name="mm">point</param>
  /// <returns></returns>
  private static int MmToPixel(int dpi, double size, int mm)
  {
    // Scales by size/100, converts from millimetres to inches, multiplies by dpi, and rounds half
    // up. For example, (300 dpi, scale 10, 6) gives floor(0.6/25.4*300 + 0.5) = 7.
    return (int)Math.Floor(mm * size / 100.0 / 25.4 * dpi + 0.5);
  }

  /// <summary>
  /// return barcode image width & height
  /// </summary>
  /// <param name="infoBar">bar code information</param>
  /// <param name="Width">width</param>
  /// <param name="Height">height</param>
  private static void GetBarSize(BarcodeLayout infoBar, ref int Width, ref int Height)
  {
    // At 300 dpi and scale 10 this gives 43 pixels high. Width gives floor(82.2/25.4*300 + 0.5) =
    // 971.
    Height = MmToPixel(infoBar.Origin.Y, infoBar.Scale, BARHEIGHT);
    Width = MmToPixel(infoBar.Origin.X, infoBar.Scale, 822);
  }


  /// <summary>
  /// set modware height
  /// </summary>
  /// <param name="height">height</param>
  /// <param name="barInfo">bar code informatioin</param>
  private static void SetModTable(int height, ref BarcodeLayout barInfo)
  {
    int remainder;
    // Splits the height into three bands that always sum to it, putting the extra pixel in the
    // middle or the outer bands. 43 gives 14/15/14, and 44 gives 15/14/15.
    int interval = height / 3;

    remainder = height % 3;

    switch (remainder)
    {
      case 0 :
        barInfo.LowerHeight = barInfo.MainHeight = barInfo.UpperHeight = interval;
        break;          
      case 1 :
        barInfo.LowerHeight = barInfo.UpperHeight = interval;
        barInfo.MainHeight = interval + 1;
        break;          
      case 2 :
        barInfo.MainHeight = interval;
        barInfo.LowerHeight = barInfo.UpperHeight = interval + 1;
        break;          
    }
    barInfo.Pitch = height;
  }

  /// <summary>
  /// create image file with fileName
  /// </summary>
  /// <param name="img">image</param> 
  /// <param name="SearchNo">search number</param>
  /// <param name="fileName">file name</param>
  /// <param name="fileType">image file type</param>
  /// <param name="err">error</param>
  /// <param name="cFro">foreground color</param>
  /// <param name="cBac">background color</param>
  /// <param name="Type">rotation type</param>
  /// <param name="px">resolution(x-axis)</param>
  /// <param name="py">resolution(y-axis)</param>
  /// <param name="FontSize">font size</param>
  /// <returns>success -> true/not success -> false</returns>
  public static bool SaveBarcodeImage(	 Image img
        	 , string SearchNo
        	 , string fileName
        	 , FileType fileType
    	 		 , ref short err 
           , Color cFro
        	 , Color cBac
    		   , RotateType Type
        	 , int px
        	 , int py
        	 , double FontSize
                  )
  {
    Image imgWork = null;

    System.IO.FileInfo fileInfo;
    try {
      // FileInfo throws on a malformed path, which is reported as error 22.
      fileInfo = new System.IO.FileInfo(fileName);
    } catch {
      err = 22;
      return false;
    }

    // The directory must already exist; it is never created here, and a missing one gives error 1.
    if (!fileInfo.Directory.Exists)
    {
      err = 1;
      return false;
    }

    // An existing file is deleted before rendering, so a later failure leaves no file at all. A
    // failed delete gives error 17.
    if (fileInfo.Exists)
    {
      try {
        fileInfo.Delete();
      } catch {
        err = 17;
        return false;
      }
    }

    // A non-null SearchNo renders a new image and ignores img. RenderImage also sets err.
    if (SearchNo != null)
    {
      imgWork = RenderImage(SearchNo, cFro, cBac, Type, px, py, FontSize, ref err, false);
    }
    else
    {
      imgWork = img;
    }

    if (imgWork == null)
    {
      err = ERR_MAKE_BMP_NET;
      return false;
    }

    bool saved = true;

    try{
      // Only pkBmp and pkPng write a file. Other values leave saved true.
      switch(fileType)
      {
        case FileType.pkBmp:
          imgWork.Save(fileName, ImageFormat.Bmp);
          break;
        case FileType.pkPng:
          imgWork.Save(fileName, ImageFormat.Png);
          break;
      }
    }
    catch ( System.Exception ) {
      // Any exception from Image.Save becomes error 24 after the finally block runs.
      saved = false;
}
    finally {
      // Disposes only the image rendered here, so a caller-supplied img is never disposed.
      if (imgWork != img) imgWork.Dispose();
}

    if (!saved) 
      err = 24;
    else
      err = 0;

    return saved;
  }

  /// <summary>
  /// change search num to bcd num
  /// </summary>
  /// <param name="c">one of numbers</param>
  /// <returns>bcd number or -1 (if charactor is not in the table)</returns>
  private static short bcd(char c)
  {
    // Linear search that returns the index in cntChar (0 to 12), or −1 for a character not in the
    // table.
    short n;
    short  ret = -1;
    for (n = 0; n < cntW; n++)
    {
      if (c == cntChar[n])
      {
        ret = n;
        break;
      }
    }
    return ret;
  }

  /// <summary>
  /// create modulate data
  /// </summary>
  /// <param name="str">search number</param>
  /// <returns>modulate data</returns>
  private static int createModData(string str)
  {
    // Slots start as '@' for empty. Each numeral is placed by bitcount, and parsing stops at the
    // first character not in the table, keeping what was read. For example, "二千三百五" fills
    // thousands 2, hundreds 3, tens empty and ones 5, giving 2305.
    short i;
    int len;
    short tmp;

    char[] bitCnt = new char[4];
    for (i = 0; i < 4; i++)
    {
      bitCnt[i] = '@';
    }

    //get the number of searc number
    len = str.Length;

    for (i = 0; i < len; i++)
    {
      tmp = bcd(str[i]);
      //not apropriate charactor
      if (tmp == -1)
      {
        break;
      }

      if (tmp <= 9)
      {
        bitcount(SLOT_ONES, tmp, bitCnt);
      }
      else if (tmp == 10)
      {
        bitcount(SLOT_TENS, tmp, bitCnt);
      }
      else if (tmp == 11)
      {
        bitcount(SLOT_HUNDREDS, tmp, bitCnt);
      }
      else
      {
        bitcount(SLOT_THOUSANDS, tmp, bitCnt);
      }
    }

    // Empty slots count as zero, so a lone "千" gives 1000 and "十五" gives 15.
    for (tmp = 0; tmp < 4; tmp++)
    {
      if (bitCnt[tmp] == '@')
      {
        bitCnt[tmp] = '0';
      }
    }

    return 1000 * Convert.ToInt16(bitCnt[0].ToString()) 
      + 100 * Convert.ToInt16(bitCnt[1].ToString())
      + 10 * Convert.ToInt16(bitCnt[2].ToString())
      + Convert.ToInt16(bitCnt[3].ToString());
  }

  /// <summary>
  /// create array that contain bitcount
  /// </summary>
  /// <param name="type">judge bit type</param>
  /// <param name="data">one of number</param>
  /// <param name="bitCount">bitcount</param>
  private static void bitcount(short type, short data, char[] bitCount)
  {
    short n;
    switch (type)
    {
      // Types other than the four slots change nothing.
      default :
        break;
      case SLOT_HUNDREDS :
        // A multiplier takes the pending ones digit into its slot and clears the ones slot. With
        // no digit before it, as in a lone 百, the slot gets '1'.
        if (bitCount[3] != '@')
        {
          bitCount[SLOT_HUNDREDS] = bitCount[3];
          bitCount[3] = '@';
        }
        else
        {
          bitCount[SLOT_HUNDREDS] = '1';
        }
      break;
      case SLOT_THOUSANDS :
        if (bitCount[3] != '@')
        {
          bitCount[SLOT_THOUSANDS] = bitCount[3];
          bitCount[3] = '@';
        }
        else
        {
          bitCount[SLOT_THOUSANDS] = '1';
        }
      break;
      case SLOT_TENS :
        if (bitCount[3] != '@')
        {
          bitCount[SLOT_TENS] = bitCount[3];
          bitCount[3] = '@';
        }
        else
        {
          bitCount[SLOT_TENS] = '1';
        }
      break;
      case SLOT_ONES :
        // An empty ones slot takes the digit. Otherwise the ones, tens and hundreds slots shift
        // one place left first, so "二五" gives tens 2 and ones 5, which is 25.
        if (bitCount[3] == '@')
        {
          bitCount[3] = (char)('0'+data);
      }
        else
        {
          for (n = 0; n<= 2; n++)
          {
            bitCount[n] = bitCount[n+1];
          }
        bitCount[3] = (char)('0'+data);
        }
      break;
    }
  }
}
