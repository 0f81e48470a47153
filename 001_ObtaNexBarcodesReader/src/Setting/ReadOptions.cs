/*
 * Holds switches choosing which barcode types to read and how to treat the image, plus a scan-line
 * count, a pass count and a threshold. The default constructor sets UseDefaults, five scan lines,
 * one pass and a threshold of 128. All other fields keep their language default of false, zero or
 * null. The copy constructor starts from those defaults and then takes the listed fields from the
 * source.
 */
namespace ObtaNex.Barcodes.Reader.Setting {
    internal class ReadOptions {
        internal bool ReadCode128;
        internal bool AllowInverted;
        internal bool ReadCode39;
        internal bool ReadCode39Extended;
        internal bool AllowRotated;
        internal bool StrictMode;
        internal bool ReadCodabar;
        internal bool ReadDataMatrix;
        internal bool ReadEan13;
        internal bool ReadEan8;
        internal bool ReadInterleaved2Of5;
        internal bool SkipPreprocessing;
        internal bool UseAdaptiveThreshold;
        internal bool DebugOutput;
        internal bool ReturnPartial;
        internal bool ReadPdf417;
        internal bool InvertImage;
        internal bool TrimMargins;
        internal bool ReadQrCode;
        internal bool ScanAllAngles;
        internal bool SmoothEdges;
        internal bool UseFallback;
        internal bool LogProgress;
        internal bool ExtendedMode;
        internal bool ReadUpca;
        internal bool ReadUpce;
        internal bool ReadInverse;
        internal bool ReadMirrored;
        internal bool AutoRotate;
        internal bool UseDefaults;
        internal bool ValidateOutput;
        internal bool KeepRawData;
        internal bool UseCustomData;
        internal object CustomData;
        internal int ScanLineCount;
        internal int MinPassCount;
        internal int ThresholdValue;
        public ReadOptions() {
            UseDefaults = true;
            ScanLineCount = 5;
            MinPassCount = 1;
            ThresholdValue = 128;
        }
        /// <summary>
        /// Because this() runs first, any field not assigned in this constructor keeps its default
        /// value instead of the source's value.
        /// </summary>
        public ReadOptions(ReadOptions readoptions) : this() {
            ExtendedMode = readoptions.ExtendedMode;
            this.ReadCode128 = readoptions.ReadCode128;
            ReadCode39 = readoptions.ReadCode39;
            AllowRotated = readoptions.AllowRotated;
            ReadCodabar = readoptions.ReadCodabar;
            ReadEan13 = readoptions.ReadEan13;
            ReadEan8 = readoptions.ReadEan8;
            ReadInterleaved2Of5 = readoptions.ReadInterleaved2Of5;
            UseAdaptiveThreshold = readoptions.UseAdaptiveThreshold;
            InvertImage = readoptions.InvertImage;
            TrimMargins = readoptions.TrimMargins;
            ScanAllAngles = readoptions.ScanAllAngles;
            ReadUpca = readoptions.ReadUpca;
            ReadUpce = readoptions.ReadUpce;
            ReadInverse = readoptions.ReadInverse;
            ReadMirrored = readoptions.ReadMirrored;
            AutoRotate = readoptions.AutoRotate;
            UseDefaults = readoptions.UseDefaults;
            ValidateOutput = readoptions.ValidateOutput;
            KeepRawData = readoptions.KeepRawData;
            UseCustomData = readoptions.UseCustomData;
            // CustomData is an object, so only the reference is copied and both options share the
            // same instance.
            CustomData = readoptions.CustomData;
            // The integer settings are copied by value, so changing them on one instance does not
            // affect the other.
            ScanLineCount = readoptions.ScanLineCount;
            MinPassCount = readoptions.MinPassCount;
            ThresholdValue = readoptions.ThresholdValue;
        }
    }
}
