/*
 * Holds compile-time constants, grouped by comment into hook, error, size, file-name, message,
 * window-message, spreadsheet and list-view column values; since they are const, callers get the
 * values inlined at build time, so edits need a rebuild of the code that uses them.
 */
using System.Windows.Forms;

/// <summary>
/// This class contains all of the constants used throughout the application.
/// </summary>
internal sealed class StoreConstants
{
    //Hook codes
    public const byte ByteOne = 1;
    //error codes
    public const short ShortValue47 = 47;
    //size constants
    public const short ShortValue1000=1000;
    /// <summary>
    /// These are bare file names with no directory part, so the location they refer to depends on
    /// how callers build the path.
    /// </summary>
    public const string DictionaryFileName="PostKit2.dic";
    public const string IndexFileName="PostKit2.idx";
    public const string SecondaryIndexFileName ="PostKit2.ix1";
    public const string DataFileName = "PostKit.dat"; //file where changes are stored
    //msg IDs
    public const short Value00 = 0;
    public const short Value01 = 1;
    public const short Value02 = 2;
    public const short Value03 = 3;
    public const short Value04 = 4;
    public const short Value05 = 5;
    public const short Value06 = 6;
    public const short Value07 = 7;
    public const short Value08 = 8;
    public const short Value09 = 9;
    public const short Value10 = 10;
    public const short Value11 = 11;
    public const short Value12 = 12;
    public const short Value13 = 13;
    public const short Value14 = 14;

    public const short Value15 = 15;
    public const short Value16 = 16;

    public const short Value17 = 17;
    public const short Value18 = 18;
    public const short Value19 = 19;
    public const short Value20 = 20;
    public const short Value21 = 21;
    public const short Value22 = 22;
    public const short Value23 = 23;
    public const short Value24 = 24;
    public const short Value25 = 25;
    public const short Value26 = 26;
    //win msgs
    public const short Value40 = 40;
    public const short Value41 = 41;
    public const short Value42 = 42;
    public const short Value43 = 43;
    public const short Value44 = 44;
    public const short Value45 = 45;
    public const short Value46 = 46;
    //excel specials
    public const short Value100 = 100;
    /// <summary>
    /// Value05, AltValue05 and AltValue05Second all equal 5, so they cannot be told apart where
    /// only the value is compared.
    /// </summary>
    public const short AltValue05 = 5;
    //listview column IDs
    public const short AltValue00 = 0;
    public const short AltValue01 = 1;
    public const short AltValue02 = 2;
    public const short AltValue03 = 3;
    public const short AltValue04 = 4;
    public const short AltValue05Second = 5;
    public const short AltValue06 = 6;

    public const int Capacity = 1024;
    /// <summary>
    /// Every member is const and read through the type name, so an instance made here carries no
    /// state.
    /// </summary>
    public StoreConstants()
    {
    }
}
