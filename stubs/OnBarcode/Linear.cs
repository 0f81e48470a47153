// Stand-in for OnBarcode.Barcode's Linear barcode generator (a paid library not to be had here).
// Only what the program calls: Code 128 drawn to an image file, handing the encoding and drawing
// on to ZXing.Net.
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using ZXing;
using ZXing.Common;
using ZXing.Rendering;

namespace OnBarcode.Barcode
{
    public enum BarcodeType
    {
        CODE128
    }

    /// <summary>A one-dimensional barcode: its symbology, its text, and its bar sizes in pixels.</summary>
    public class Linear
    {
        public BarcodeType Type { get; set; } = BarcodeType.CODE128;

        public string Data { get; set; }

        /// <summary>Width of the narrowest bar in pixels.</summary>
        public float X { get; set; } = 1;

        /// <summary>Height of the bars in pixels.</summary>
        public float Y { get; set; } = 60;

        /// <summary>Writes the barcode to an image file whose format follows the extension (GIF, PNG, JPEG, BMP).</summary>
        public void drawBarcode(string filename)
        {
            BitMatrix bars = new MultiFormatWriter().encode(Data, BarcodeFormat.CODE_128, 0, (int)Y);
            BarcodeWriter writer = new BarcodeWriter
            {
                Format = BarcodeFormat.CODE_128,
                Renderer = new BitmapRenderer(),
                // The bars are drawn X pixels per module, without the human-readable line.
                Options = new EncodingOptions { Width = bars.Width * (int)System.Math.Max(1, X), Height = (int)Y, PureBarcode = true }
            };
            string folder = Path.GetDirectoryName(Path.GetFullPath(filename));
            Directory.CreateDirectory(folder);
            using (Bitmap image = writer.Write(Data))
                image.Save(filename, FormatOf(filename));
        }

        private static ImageFormat FormatOf(string filename)
        {
            switch (Path.GetExtension(filename).ToUpperInvariant())
            {
                case ".GIF":
                    return ImageFormat.Gif;
                case ".JPG":
                case ".JPEG":
                    return ImageFormat.Jpeg;
                case ".BMP":
                    return ImageFormat.Bmp;
                default:
                    return ImageFormat.Png;
            }
        }
    }
}
