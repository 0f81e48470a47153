/*
 * Reads barcodes from an image file or a bitmap and returns their decoded texts as strings. The
 * public scanBarCode methods map a BarCodeType to one power-of-two flag. The static Read then
 * makes a new reader for each call. The instance Read turns that flag into ReadOptions and runs
 * the bitmap decoder up to four times, changing options between runs, until it finds candidates.
 * Candidates become ScanResult objects, whose texts are collected into a string array, and for
 * TIFF files the texts of every page are appended in page order.
 */
using System.Drawing;
using System;


namespace ObtaNex.Barcodes.Reader
{
    using Reader.Setting;

    public class BarCodeReader
    {
        /// <summary>
        /// Each flag is a distinct power of two (1024 is 2^10), and these are the values the
        /// instance Read switches on. Because ToReaderType returns exactly one of them, a sum of
        /// flags never reaches Read from the public methods.
        /// </summary>
        internal static int Code128Flag = 1;
        internal static int Ean8Flag = 2;
        internal static int Ean13Flag = 4;
        internal static int UpcaFlag = 8;
        internal static int UpceFlag = 16;
        internal static int Code39Flag = 32;
        internal static int Interleaved2Of5Flag = 64;
        internal static int CodabarFlag = 1024;
        internal static int Code39ExtendedFlag = 262144;
        internal static int DataMatrixFlag = 1048576;
        internal static int Pdf417Flag = 2097152;
        internal static int QrCodeFlag = 4194304;

        /// <summary>
        /// While this is true, ToTextArray passes every non-null text array to MarkEvaluation,
        /// which may change the first returned text.
        /// </summary>
        private static bool isTest = true;

        private int type;
        private bool stopScan = false;
        private bool dotFound = false;
        protected bool checkSum = false;
        private double resolutionX = 1;
        private double resolutionY = 1;
        
        private BarCodeReader()
        {
            this.type = 0;
            stopScan = false;
            dotFound = false;
            checkSum = false;
        }

        private void SetType(int type)
        {
            this.type = type;
        }

        /// <summary>
        /// Each call builds a new reader instance, so no state carries over between reads;
        /// preprocessing is requested and the result count passed on is 0.
        /// </summary>
        static private ScanResult[] Read(Bitmap bitmap , int type)
        {
            return new BarCodeReader().Read(bitmap , type , true);
        }
        private ScanResult[] Read(Bitmap bitmap , int type , bool isPreProcessNeed)
        {
            return Read(bitmap , type , isPreProcessNeed , 0);
        }
        private ScanResult[] Read(Bitmap bitmap , int type , bool isPreProcessNeed , int maxResultNumber)
        {
            Recognition.Imaging.BitmapDecoder bitmapDecoder = new Recognition.Imaging.BitmapDecoder(bitmap);
            ReadOptions options = new ReadOptions();
            Recognition.BarcodeCandidate[] candidates;
            ScanResult[]     result;

            // The switch accepts exactly one flag value, so any other value, a sum of flags or 128
            // returns null before any decoding. Values 256 through 131072 turn on a processing
            // option without enabling any symbology.
            switch (type)
            {
                case 1:
                    options.ReadCode128 = true;
                    break;
                case 2:
                    options.ReadEan8 = true;
                    break;
                case 4:
                    options.ReadEan13 = true;
                    break;
                case 8:
                    options.ReadUpca = true;
                    break;
                case 16:
                    options.ReadUpce = true;
                    break;
                case 32:
                    options.ReadCode39 = true;
                    break;
                case 64:
                    options.ReadInterleaved2Of5 = true;
                    break;
                case 128:
                    return null;
                case 256:
                    options.ExtendedMode = true;
                    break;
                case 512:
                    options.AllowRotated = true;
                    break;
                case 1024:
                    options.ReadCodabar = true;
                    break;
                case 2048:
                    options.UseAdaptiveThreshold = true;
                    break;
                case 4096:
                    options.InvertImage = true;
                    break;
                case 8192:
                    options.TrimMargins = true;
                    break;
                case 16384:
                    options.ScanAllAngles = true;
                    break;
                case 32768:
                    options.SkipPreprocessing = true;
                    break;
                case 65536:
                    options.SmoothEdges = true;
                    break;
                case 131072:
                    options.UseFallback = true;
                    break;
                case 262144:
                    options.ReadCode39Extended = true;
                    break;
                case 1048576:
                    options.ReadDataMatrix = true;
                    break;
                case 2097152:
                    options.ReadPdf417 = true;
                    break;
                case 4194304:
                    options.ReadQrCode = true;
                    break;
                default:
                    return null;
            }


            // The first pass uses default settings, with mirrored reading and automatic rotation
            // on; the last three settings here stay unchanged for every later pass.
            options.UseDefaults = true;
            options.ReadMirrored = true;
            options.AutoRotate = true;
            options.ReadInverse = false;

            candidates = bitmapDecoder.Decode(options);

            // The fallback passes run only while the previous pass found nothing. Each one turns
            // off the option added by the pass before, so pass two uses ValidateOutput, pass three
            // KeepRawData and pass four UseCustomData, never together.
            if (candidates.Length == 0)
            {
                options.UseDefaults = false;
                options.ValidateOutput = true;

                candidates = bitmapDecoder.Decode(options);
            }

            if (candidates.Length == 0)
            {
                options.ValidateOutput = false;
                options.KeepRawData = true;

                candidates = bitmapDecoder.Decode(options);
            }

            if (candidates.Length == 0)
            {
                options.KeepRawData = false;
                options.UseCustomData = true;

                candidates = bitmapDecoder.Decode(options);
            }

            /**** convert to result ***/
            result = new ScanResult[candidates.Length];

            // Finding nothing after all four passes yields null rather than an empty array.
            if (candidates.Length > 0)
            {
                for (int i = 0; i < result.Length; i++)
                {
                    result[i] = new ScanResult();
                    // Every result records the requested flag as its code type, whatever the
                    // decoder found.
                    result[i].SetCodeType(type);
                    if (!candidates[i].HasParent())
                    {
                        result[i].SetText(candidates[i].GetMessage());
                    }
                    else
                    {
                        // The parent's message is appended after the candidate's own, so "12" with
                        // a parent "34" gives "1234".
                        result[i].SetText(candidates[i].GetMessage() + candidates[i].GetParent().GetMessage());
                    }
                }
            }
            else result = null;
            return result;
        }

        /// <summary>
        /// Returns the texts of all barcodes found in the file, or an empty array if none were
        /// found. Returns null if opening or reading the file throws outside the per-image scans.
        /// </summary>
        static public string[] scanBarCode(string filename, BarCodeType type)
        {
            Bitmap img;
            string[] result = new string[0];
            ToReaderType(type);            

            bool istiff = false;
            try
            {
                // The comparison uses the upper-cased name, so "scan.tif" and "scan.TIFF" both
                // take the multi-page path.
                if (filename.ToUpper().EndsWith("TIF") || filename.ToUpper().EndsWith("TIFF"))
                {
                    istiff = true;
                }
                if (!istiff)
                {
                    // Exceptions from scanning this single image are swallowed below, which leaves
                    // result1 null and the result empty.
                    img = (Bitmap)Image.FromFile(filename);

                    string[] result1 = null;
                    try
                    {
                        result1 = scanBarCode(img , type);
                    }
                    catch (OutOfMemoryException)
                    {
                    }
                    catch (Exception)
                    {
                    }
                    if (result1 != null && result1.Length > 0)
                    {
                        // Appends result1 after the texts gathered so far. With 2 earlier texts
                        // and 3 new ones, temp has 5 slots, and slots 2 to 4 receive result1[0] to
                        // result1[2].
                        string[] temp = new string[result.Length + result1.Length];
                        for (int i = 0; i < result.Length; i++)
                        {
                            temp[i] = result[i];
                        }
                        for (int i = result.Length; i < temp.Length; i++)
                        {
                            temp[i] = result1[i - result.Length];
                        }
                        result = temp;
                    }
                }
                else
                {
                    img = new Bitmap(filename);

                    // Each page is made the active frame before it is scanned, so scanBarCode sees
                    // only that page.
                    int frameCount = img.GetFrameCount(System.Drawing.Imaging.FrameDimension.Page);

                    for (int i = 0; i < frameCount; i++)
                    {
                        string[] result1 = null;
                        try
                        {
                            img.SelectActiveFrame(System.Drawing.Imaging.FrameDimension.Page, i);
                            result1 = scanBarCode(img, type);
                        }
                        catch (OutOfMemoryException)
                        {
                        }
                        catch (Exception)
                        {
                            // A page that fails with anything other than out-of-memory is skipped
                            // and the loop moves on to the next page. An out-of-memory failure
                            // leaves result1 null, so that page adds nothing either.
                            continue;
                        }
                        if (result1 != null && result1.Length > 0)
                        {
                            string[] temp = new string[result.Length + result1.Length];
                            for (int x = 0; x < result.Length; x++)
                            {
                                temp[x] = result[x];
                            }
                            for (int x = result.Length; x < temp.Length; x++)
                            {
                                temp[x] = result1[x - result.Length];
                            }
                            result = temp;
                        }
                    }
                }
            }
            catch (Exception)
            {
                // Any exception reaching here, such as a missing or unreadable file, makes the
                // whole call return null.
                return null;
            }

            img.Dispose();

            return result;
        }

        /// <summary>
        /// Scans one bitmap for the given type and returns the texts, or null when no barcode was
        /// found.
        /// </summary>
        static public string[] scanBarCode(Bitmap imageObject , BarCodeType type)
        {
            int newType = ToReaderType(type);           

            ScanResult[] result = Read(imageObject , newType);

            return ToTextArray(result);
            
        }

        /// <summary>
        /// Null input stays null; otherwise the texts keep the order of the results.
        /// </summary>
        static private string[] ToTextArray(ScanResult[] results)
        {
            if (results == null)
            {
                return null;
            }
            string[] strArray = new string[results.Length];
            for (int index = 0; index < strArray.Length; ++index)
                strArray[index] = results[index].GetText();
            if (isTest)
                MarkEvaluation(strArray);
            return strArray;
        }

        /// <summary>
        /// The result depends on the current clock. When the millisecond component modulo 3 is 1 or
        /// 2, the first character of the first text is replaced by the last digit of the current
        /// hour. At 14:05:07.457, 457 % 3 is 1, so "9780201" becomes "4780201"; at millisecond 456
        /// the text is unchanged.
        /// </summary>
        static private void MarkEvaluation( string[] result )
        {
            long mmilinsec;
            DateTime time = DateTime.Now;
            mmilinsec = time.Millisecond;

            if (result.Length > 0)
            {

                if (mmilinsec % 3 == 1 || mmilinsec % 3 == 2)
                {
                    string firstChar = (DateTime.Now.Hour % 10) + "";
                    result[0] = firstChar + result[0].Substring(1);
                }
            }
        }
        /// <summary>
        /// Maps the public enum to the flag the reader switches on; any enum value not listed falls
        /// back to Code39.
        /// </summary>
        static private int ToReaderType(BarCodeType type)
        {
            switch (type)
            {
                case BarCodeType.CODABAR:
                    return CodabarFlag;
                case BarCodeType.CODE39:
                    return Code39Flag;
                case BarCodeType.CODE39EXTENDED:
                    return Code39ExtendedFlag;
                case BarCodeType.CODE128:
                    return Code128Flag;
                case BarCodeType.EAN8:
                    return Ean8Flag;
                case BarCodeType.EAN13:
                    return Ean13Flag;
                case BarCodeType.INTERLEAVED2OF5:
                    return Interleaved2Of5Flag;
                case BarCodeType.UPCA:
                    return UpcaFlag;
                case BarCodeType.UPCE:
                    return UpceFlag;
                case BarCodeType.DATAMATRIX:
                    return DataMatrixFlag;
                case BarCodeType.PDF417:
                    return Pdf417Flag;
                case BarCodeType.QRCODE:
                    return QrCodeFlag;
                default:
                    return Code39Flag;
            }
        }
    }
}
