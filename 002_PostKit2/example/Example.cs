// Each job of PostKit2 once, on the sample dictionary: run by 002_PostKit2/run.sh.
using System;
using System.Text;
using Gartavan.PostKit2;

static class Example
{
    [STAThread]
    static void Main(string[] args)
    {
        var kit = new PostKit();
        Console.WriteLine("OpenDic: " + kit.OpenDic(args[0]) + ", dictionary of " + kit.DicDate);

        kit.Address = "東京都千代田区千代田１－１";
        Console.WriteLine("SplitAddress: " + kit.SplitAddress(SplitAddressMode.pkKanji) + "  " + kit.PrefKanji + " / " + kit.CityKanji + " / "
            + kit.TownKanji + "  " + kit.PrefKana + " / " + kit.CityKana + " / " + kit.TownKana + "  JIS " + kit.JisCode + "  No " + kit.No);
        string barcode = kit.GetBarcodeString();
        Console.WriteLine("GetBarcodeString: " + barcode);
        kit.Address = "東京都千代田区千代田一丁目一番";
        Console.WriteLine("GetBarcodeString (千代田一丁目一番): " + kit.GetBarcodeString());
        Console.WriteLine("SaveBarcodeImage: png " + kit.SaveBarcodeImage(barcode, "barcode.png", FileType.pkPng)
            + ", bmp " + kit.SaveBarcodeImage(barcode, "barcode.bmp", FileType.pkBmp));

        kit.Hyphen = true;
        kit.PostCode7 = "100";
        Console.WriteLine("Find 100: " + kit.Find() + ", " + kit.FindCount + " entries");
        kit.Read(0);
        Console.WriteLine("Read(0): " + kit.PostCode7 + " " + kit.PrefKanji + kit.CityKanji + kit.TownKanji + " " + kit.TownKana);
        kit.KanaType = KanaType.pkHiragana;
        Console.WriteLine("ReadDialog: " + kit.ReadDialog(null) + "  " + kit.PostCode7 + " " + kit.TownKanji + " " + kit.TownKana);
        Console.WriteLine("SaveToXml found.xml: " + kit.SaveToXml("found.xml", Encoding.UTF8, 2));

        kit.Address = "";
        Console.WriteLine("SplitAddress of an empty address: " + kit.SplitAddress(SplitAddressMode.pkKanji) + ", status " + kit.ErrorStatus);
        Console.WriteLine("Read(99): " + kit.Read(99) + ", status " + kit.ErrorStatus);
        Console.WriteLine("CloseDic: " + kit.CloseDic());

        kit.Progress += (sender, e) => Console.WriteLine("  " + e.Percent + "%");
        Console.WriteLine("DownLoadDic: " + kit.DownLoadDic("user01", args[0]) + ", status " + kit.ErrorStatus);
    }
}
