using System;

namespace Gartavan.PostKit2
{
	/// <summary>The kana that PostKit hands back: half-width katakana, full-width katakana or hiragana.</summary>
	public enum KanaType
	{
		pkKatakanaHalf = 0,
		pkKatakanaFull = 1,
		pkHiragana = 2,
	}

	public enum FindMode
	{
		pkTypical = 0,
	}

	/// <summary>Counterclockwise turn of the barcode image.</summary>
	public enum RotateType
	{
		pkRotate0 = 0,
		pkRotate90 = 1,
		pkRotate180 = 2,
		pkRotate270 = 3,
	}

	public enum ExactMatch
	{
		None = 0,
	}

	/// <summary>Whether SplitAddress reads the Address property as kanji or as kana.</summary>
	public enum SplitAddressMode
	{
		pkKanji = 0,
		pkKana = 1,
	}

	/// <summary>Which postal code ReadDialog lists: the 7-digit code or the old 5-digit one.</summary>
	public enum PostCode
	{
		pkPostCode7 = 0,
		pkPostCode5 = 1,
	}

	public enum FileType
	{
		pkBmp = 0,
		pkPng = 1,
	}

	/// <summary>The percent of a dictionary download done; setting Cancel stops it.</summary>
	public class ProgressEventArgs : EventArgs
	{
		public ProgressEventArgs(short percent)
		{
			Percent = percent;
		}

		public short Percent { get; private set; }

		public bool Cancel { get; set; }
	}

	public delegate void ProgressEventHandler(object sender, ProgressEventArgs e);

	internal static class AddressDataTypes
	{
		/// <summary>One dictionary entry, as Japan Post lists it: kana are half-width katakana.</summary>
		internal struct AddressRecord
		{
			public string PostCode7;
			public string PostCode5;
			public string JisCode;
			public string PrefKana;
			public string CityKana;
			public string TownKana;
			public string PrefKanji;
			public string CityKanji;
			public string TownKanji;
		}

		/// <summary>
		/// A prefecture (JIS 2 digits) or a city (JIS 5 digits); a city's entries are the First to
		/// First + Count - 1 of the dictionary.
		/// </summary>
		internal struct AreaRecord
		{
			public string JisCode;
			public string Kanji;
			public string Kana;
			public int First;
			public int Count;
		}

		/// <summary>
		/// What a match or a read hands back: Remainder is the rest of the address, PostCode7 the
		/// 7-digit postal code as a number.
		/// </summary>
		internal class MatchResult
		{
			public string TownKanji;
			public string PrefKana;
			public string CityKana;
			public string TownKana;
			public string Remainder = "";
			public int PostCode7;
			public string PostCode5 = "";
			public string PrefKanji = "";
			public string CityKanji = "";
			public string JisCode = "";
		}
	}
}
