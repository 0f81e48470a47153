using System;
using System.Drawing;
using System.IO;
using ObtaNex.Barcodes.Reader;
using Xunit;
using ZXing;
using ZXing.Common;

public class BarCodeReaderTests : IDisposable
{
    private readonly string folder = Path.Combine(Path.GetTempPath(), "ObtaNexTests" + Guid.NewGuid().ToString("N"));

    public BarCodeReaderTests()
    {
        Directory.CreateDirectory(folder);
    }

    public void Dispose()
    {
        Directory.Delete(folder, true);
    }

    [Fact]
    public void ACode128IsReadAsCode128()
    {
        string[] read = BarCodeReader.scanBarCode(Make(BarcodeFormat.CODE_128, "ITEM-0042"), BarCodeType.CODE128);

        AssertTexts(new[] { "ITEM-0042" }, read);
    }

    // QR Codes go through the library's own decoder.
    [Fact]
    public void AQrCodeIsReadAsQrCode()
    {
        string[] read = BarCodeReader.scanBarCode(Make(BarcodeFormat.QR_CODE, "https://example.org/invoice/42"), BarCodeType.QRCODE);

        AssertTexts(new[] { "https://example.org/invoice/42" }, read);
    }

    [Fact]
    public void ATypeReadsNoOtherSymbology()
    {
        Assert.Null(BarCodeReader.scanBarCode(Make(BarcodeFormat.EAN_13, "5901234123457"), BarCodeType.CODE128));
    }

    [Fact]
    public void ATypeWithoutAFlagOfItsOwnReadsCode39()
    {
        string[] read = BarCodeReader.scanBarCode(Make(BarcodeFormat.CODE_39, "CODE39"), (BarCodeType)99);

        AssertTexts(new[] { "CODE39" }, read);
    }

    [Fact]
    public void EveryPageOfATiffIsReadInOrder()
    {
        string file = Path.Combine(folder, "pages.tif");
        WriteTiff(file, Make(BarcodeFormat.CODE_128, "PAGE-ONE"), Blank(), Make(BarcodeFormat.CODE_128, "PAGE-THREE"));

        AssertTexts(new[] { "PAGE-ONE", "PAGE-THREE" }, BarCodeReader.scanBarCode(file, BarCodeType.CODE128));
    }

    [Fact]
    public void APictureWithoutBarcodeGivesNull()
    {
        Assert.Null(BarCodeReader.scanBarCode(Blank(), BarCodeType.CODE128));
    }

    [Fact]
    public void AFileWithoutBarcodeGivesAnEmptyArray()
    {
        string file = Path.Combine(folder, "blank.png");
        Blank().Save(file);

        Assert.Empty(BarCodeReader.scanBarCode(file, BarCodeType.CODE128));
    }

    [Fact]
    public void AFileThatDoesNotOpenGivesNull()
    {
        Assert.Null(BarCodeReader.scanBarCode(Path.Combine(folder, "missing.png"), BarCodeType.CODE128));
    }

    /// <summary>
    /// The evaluation mark may put the hour's last digit in place of the first character of
    /// the first text of each picture; the rest must be as made.
    /// </summary>
    private static void AssertTexts(string[] expected, string[] read)
    {
        Assert.NotNull(read);
        Assert.Equal(expected.Length, read.Length);
        for (int i = 0; i < expected.Length; i++)
        {
            Assert.Equal(expected[i].Substring(1), read[i].Substring(1));
            Assert.True(read[i][0] == expected[i][0] || char.IsDigit(read[i][0]), read[i]);
        }
    }

    private static Bitmap Make(BarcodeFormat format, string text)
    {
        BarcodeWriter writer = new BarcodeWriter { Format = format, Options = new EncodingOptions { Width = 300, Height = 150 } };
        return writer.Write(text);
    }

    private static Bitmap Blank()
    {
        Bitmap blank = new Bitmap(300, 150);
        using (Graphics g = Graphics.FromImage(blank))
            g.Clear(Color.White);
        return blank;
    }

    /// <summary>
    /// An uncompressed 8-bit grey TIFF with one page per picture (Mono's GDI+ cannot add pages).
    /// </summary>
    private static void WriteTiff(string file, params Bitmap[] pages)
    {
        using (BinaryWriter w = new BinaryWriter(File.Create(file)))
        {
            w.Write(new[] { (byte)'I', (byte)'I' });
            w.Write((short)42);
            long link = w.BaseStream.Position;
            w.Write(0);
            foreach (Bitmap page in pages)
            {
                int pixels = (int)w.BaseStream.Position;
                for (int y = 0; y < page.Height; y++)
                    for (int x = 0; x < page.Width; x++)
                        w.Write((byte)(page.GetPixel(x, y).GetBrightness() * 255));
                int directory = (int)w.BaseStream.Position;
                w.BaseStream.Position = link;
                w.Write(directory);
                w.BaseStream.Position = directory;
                // Tag, type (3 short, 4 long), value: width, height, 8 bits, no compression,
                // black is zero, strip offset, 1 sample, rows per strip, strip bytes.
                int[,] entries = { { 256, 4, page.Width }, { 257, 4, page.Height }, { 258, 3, 8 }, { 259, 3, 1 }, { 262, 3, 1 },
                    { 273, 4, pixels }, { 277, 3, 1 }, { 278, 4, page.Height }, { 279, 4, page.Width * page.Height } };
                w.Write((short)entries.GetLength(0));
                for (int i = 0; i < entries.GetLength(0); i++)
                {
                    w.Write((short)entries[i, 0]);
                    w.Write((short)entries[i, 1]);
                    w.Write(1);
                    w.Write(entries[i, 2]);
                }
                link = w.BaseStream.Position;
                w.Write(0);
            }
        }
    }
}
