using System;
using System.Collections.Generic;
using System.Drawing;
using ObtaNex.Barcodes.Reader.Setting;
using ZXing;
using ZXing.Common;

namespace ObtaNex.Barcodes.Reader.Recognition.Imaging {
    /// <summary>
    /// Reads the barcodes of one picture (the current page of a multi-page one). Finding and
    /// reading the symbols is handed on to ZXing; a QR Code is read by the library's own
    /// QrCodeDecoder from the finder patterns ZXing locates, and by ZXing where that fails.
    /// </summary>
    internal class BitmapDecoder {
        private readonly LuminanceSource source;
        private readonly byte[] luminance;
        private readonly InputImage image;

        public BitmapDecoder(Bitmap bitmap) {
            source = new BitmapLuminanceSource(bitmap);
            luminance = source.Matrix;
            image = new InputImage(bitmap);
        }

        /// <summary>
        /// Grey level of the pixel, 0 black to 255 white; white outside the picture.
        /// </summary>
        internal int GetLuminance(int x, int y) {
            if (x < 0 || y < 0 || x >= source.Width || y >= source.Height) {
                return 255;
            }
            return luminance[y * source.Width + x];
        }

        /// <summary>
        /// 0 when the pixel is dark (below threshold), 1 when it is light.
        /// </summary>
        internal int SampleModule(int x, int y, int threshold) {
            return (GetLuminance(x, y) < threshold) ? 0 : 1;
        }

        /// <summary>
        /// Every symbol of the symbologies that the options turn on; an empty array when there is
        /// none. BarCodeReader.Read turns each symbology on through one option flag (see Formats).
        /// Of the pass options: UseDefaults off makes ZXing try harder, KeepRawData parts dark from
        /// light by one level for the whole picture instead of by region, UseCustomData takes the
        /// picture as holding nothing but the symbol, AutoRotate and ReadInverse also try the
        /// picture turned and light-on-dark, and ThresholdValue parts dark from light for
        /// QrCodeDecoder. ZXing reads mirrored symbols by itself.
        /// </summary>
        internal BarcodeCandidate[] Decode(ReadOptions options) {
            List<BarcodeCandidate> found = new List<BarcodeCandidate>();
            List<BarcodeFormat> formats = Formats(options);
            if (formats.Count == 0) {
                return found.ToArray();
            }
            Func<LuminanceSource, Binarizer> binarizer;
            if (options.KeepRawData) {
                binarizer = s => new GlobalHistogramBinarizer(s);
            } else {
                binarizer = s => new HybridBinarizer(s);
            }
            BarcodeCandidate own = formats.Contains(BarcodeFormat.QR_CODE) ? ReadQrCode(options, binarizer) : null;
            if (own != null) {
                found.Add(own);
            }
            BarcodeReader reader = new BarcodeReader(null, null, binarizer);
            reader.AutoRotate = options.AutoRotate;
            reader.Options.TryInverted = options.ReadInverse;
            reader.Options.PossibleFormats = formats;
            reader.Options.TryHarder = !options.UseDefaults;
            reader.Options.PureBarcode = options.UseCustomData;
            reader.Options.UseCode39ExtendedMode = options.ReadCode39Extended;
            Result[] results = reader.DecodeMultiple(source) ?? new Result[0];
            foreach (Result result in results) {
                // The QR symbol QrCodeDecoder has read already is not counted twice.
                if (own != null && result.BarcodeFormat == BarcodeFormat.QR_CODE && result.Text == own.GetMessage()) {
                    continue;
                }
                found.Add(new BarcodeCandidate(result.Text, Level(result), Outline(result), 0, TypeId(result.BarcodeFormat), options.ThresholdValue, null, image));
            }
            return found.ToArray();
        }

        /// <summary>
        /// The symbology flags as BarCodeReader.Read sets them, one per BarCodeType. The flags of
        /// reader types that no BarCodeType maps to select nothing.
        /// </summary>
        private static List<BarcodeFormat> Formats(ReadOptions options) {
            List<BarcodeFormat> formats = new List<BarcodeFormat>();
            if (options.ReadCode128) formats.Add(BarcodeFormat.CODE_128);
            if (options.ReadEan8) formats.Add(BarcodeFormat.EAN_8);
            if (options.ReadEan13) formats.Add(BarcodeFormat.EAN_13);
            if (options.ReadUpca) formats.Add(BarcodeFormat.UPC_A);
            if (options.ReadUpce) formats.Add(BarcodeFormat.UPC_E);
            if (options.ReadCode39 || options.ReadCode39Extended) formats.Add(BarcodeFormat.CODE_39);
            if (options.ReadInterleaved2Of5) formats.Add(BarcodeFormat.ITF);
            if (options.ReadCodabar) formats.Add(BarcodeFormat.CODABAR);
            if (options.ReadDataMatrix) formats.Add(BarcodeFormat.DATA_MATRIX);
            if (options.ReadPdf417) formats.Add(BarcodeFormat.PDF_417);
            if (options.ReadQrCode) formats.Add(BarcodeFormat.QR_CODE);
            return formats;
        }

        /// <summary>
        /// Type ids of this library, numbered in the order of BarCodeReader's flags; 17 is QR Code,
        /// as QrCodeDecoder gives it.
        /// </summary>
        private static int TypeId(BarcodeFormat format) {
            switch (format) {
                case BarcodeFormat.CODE_128: return BarcodeCandidate.Code1;
                case BarcodeFormat.EAN_8: return BarcodeCandidate.Code2;
                case BarcodeFormat.EAN_13: return BarcodeCandidate.Code3;
                case BarcodeFormat.UPC_A: return BarcodeCandidate.Code4;
                case BarcodeFormat.UPC_E: return BarcodeCandidate.Code5;
                case BarcodeFormat.CODE_39: return BarcodeCandidate.Code6;
                case BarcodeFormat.ITF: return BarcodeCandidate.Code7;
                case BarcodeFormat.CODABAR: return BarcodeCandidate.Code8;
                case BarcodeFormat.DATA_MATRIX: return BarcodeCandidate.Code9;
                case BarcodeFormat.PDF_417: return BarcodeCandidate.Code10;
                default: return BarcodeCandidate.Code17;
            }
        }

        /// <summary>
        /// The error-correction level letter as a character code (76 for L), or -1 when the
        /// symbology has none.
        /// </summary>
        private static int Level(Result result) {
            object level;
            if (result.ResultMetadata != null && result.ResultMetadata.TryGetValue(ResultMetadataType.ERROR_CORRECTION_LEVEL, out level)
                && level != null && level.ToString().Length > 0) {
                return level.ToString()[0];
            }
            return -1;
        }

        /// <summary>
        /// The upright box around the points ZXing gives for the symbol, corners clockwise from
        /// the top left; the whole picture when it gives none.
        /// </summary>
        private Boundary Outline(Result result) {
            int left = 0, top = 0, right = source.Width - 1, bottom = source.Height - 1;
            if (result.ResultPoints != null && result.ResultPoints.Length > 0) {
                left = int.MaxValue;
                top = int.MaxValue;
                right = int.MinValue;
                bottom = int.MinValue;
                foreach (ResultPoint point in result.ResultPoints) {
                    left = Math.Min(left, (int) point.X);
                    top = Math.Min(top, (int) point.Y);
                    right = Math.Max(right, (int) point.X);
                    bottom = Math.Max(bottom, (int) point.Y);
                }
            }
            return new Boundary(new int[] { left, right, right, left }, new int[] { top, top, bottom, bottom }, 4);
        }

        /// <summary>
        /// Locates the finder patterns of a QR symbol with ZXing and reads the symbol with
        /// QrCodeDecoder; null when none is located or it does not decode.
        /// </summary>
        private BarcodeCandidate ReadQrCode(ReadOptions options, Func<LuminanceSource, Binarizer> binarizer) {
            BitMatrix matrix = binarizer(source).BlackMatrix;
            if (matrix == null) {
                return null;
            }
            IDictionary<DecodeHintType, object> hints = new Dictionary<DecodeHintType, object>();
            if (!options.UseDefaults) {
                hints[DecodeHintType.TRY_HARDER] = true;
            }
            DetectorResult located = new ZXing.QrCode.Internal.Detector(matrix).detect(hints);
            if (located == null) {
                return null;
            }
            // ZXing gives the finder centres as bottom left, top left, top right.
            ResultPoint[] points = located.Points;
            double angle = Math.Atan2(points[2].Y - points[1].Y, points[2].X - points[1].X);
            QrCodeDecoder decoder = new QrCodeDecoder(this, options.ThresholdValue, Finder(points[1], angle), Finder(points[2], angle), Finder(points[0], angle), image);
            return decoder.GetResult();
        }

        /// <summary>
        /// A finder pattern spans 7 modules; turned by angle, its upright box is 7 modules times
        /// (|cos| + |sin|) wide and high.
        /// </summary>
        private FinderPattern Finder(ResultPoint center, double angle) {
            float module = ((ZXing.QrCode.Internal.FinderPattern) center).EstimatedModuleSize;
            int size = (int) Math.Round(7 * module * (Math.Abs(Math.Cos(angle)) + Math.Abs(Math.Sin(angle))));
            return new FinderPattern(new FinderCandidate(new Point(center.X, center.Y), size, size), image);
        }
    }
}
