using System;
using System.Drawing.Imaging;
using System.IO;
using ObtaNex.Barcodes.Reader;
using ZXing;
using ZXing.Common;

// Makes three barcode images with ZXing and reads each back through BarCodeReader. The library is
// an evaluation build: its mark may replace the first character of a text with an hour digit.
class Program
{
    static void Main()
    {
        string folder = Path.Combine(Path.GetTempPath(), "ObtaNexBarcodesExample");
        Directory.CreateDirectory(folder);
        Show(folder, BarcodeFormat.CODE_128, BarCodeType.CODE128, "ITEM-0042", 320, 100);
        Show(folder, BarcodeFormat.EAN_13, BarCodeType.EAN13, "5901234123457", 320, 100);
        Show(folder, BarcodeFormat.QR_CODE, BarCodeType.QRCODE, "https://example.org/invoice/42", 240, 240);
    }

    static void Show(string folder, BarcodeFormat format, BarCodeType type, string text, int width, int height)
    {
        string file = Path.Combine(folder, type + ".png");
        BarcodeWriter writer = new BarcodeWriter { Format = format, Options = new EncodingOptions { Width = width, Height = height } };
        using (var image = writer.Write(text))
            image.Save(file, ImageFormat.Png);
        string[] read = BarCodeReader.scanBarCode(file, type);
        Console.WriteLine(type + " made \"" + text + "\", read " + (read == null ? "nothing" : "\"" + string.Join("\", \"", read) + "\""));
    }
}
