namespace ObtaNex.Barcodes.Reader.Setting {
    /// <summary>
    /// Option flags for one read. The copy constructor carries over only part of these fields; the
    /// rest keep the values set by the parameterless constructor.
    /// </summary>
    internal class ReadOptions {
        internal bool OptionFlag;
        internal bool AllowInverted;
        internal bool TryHarder;
        internal bool ForceDigits;
        internal bool AllowRotated;
        internal bool StrictMode;
        internal bool ScanLinesOnly;
        internal bool UseCache;
        internal bool CheckChecksum;
        internal bool AllowMultiple;
        internal bool IgnoreQuietZone;
        internal bool SkipPreprocessing;
        internal bool UseAdaptiveThreshold;
        internal bool DebugOutput;
        internal bool ReturnPartial;
        internal bool NormalizeImage;
        internal bool InvertImage;
        internal bool TrimMargins;
        internal bool UseHistogram;
        internal bool ScanAllAngles;
        internal bool SmoothEdges;
        internal bool UseFallback;
        internal bool LogProgress;
        internal bool ExtendedMode;
        internal bool AllowPartialCodes;
        internal bool UseColorFilter;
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
        /// <summary>
        /// Defaults: five scan lines, one pass minimum, threshold 128; every other flag starts
        /// false except UseDefaults.
        /// </summary>
        public ReadOptions() {
            UseDefaults = true;
            ScanLineCount = 5;
            MinPassCount = 1;
            ThresholdValue = 128;
        }
        /// <summary>
        /// Chains to the default constructor first, so any field not copied below keeps its default
        /// rather than the source's value.
        /// </summary>
        public ReadOptions(ReadOptions readoptions) : this() {
            ExtendedMode = readoptions.ExtendedMode;
            this.OptionFlag = readoptions.OptionFlag;
            TryHarder = readoptions.TryHarder;
            AllowRotated = readoptions.AllowRotated;
            ScanLinesOnly = readoptions.ScanLinesOnly;
            CheckChecksum = readoptions.CheckChecksum;
            AllowMultiple = readoptions.AllowMultiple;
            IgnoreQuietZone = readoptions.IgnoreQuietZone;
            UseAdaptiveThreshold = readoptions.UseAdaptiveThreshold;
            InvertImage = readoptions.InvertImage;
            TrimMargins = readoptions.TrimMargins;
            ScanAllAngles = readoptions.ScanAllAngles;
            AllowPartialCodes = readoptions.AllowPartialCodes;
            UseColorFilter = readoptions.UseColorFilter;
            ReadInverse = readoptions.ReadInverse;
            ReadMirrored = readoptions.ReadMirrored;
            AutoRotate = readoptions.AutoRotate;
            UseDefaults = readoptions.UseDefaults;
            ValidateOutput = readoptions.ValidateOutput;
            KeepRawData = readoptions.KeepRawData;
            UseCustomData = readoptions.UseCustomData;
            // CustomData is an object reference, so both option sets end up pointing at the same
            // instance.
            CustomData = readoptions.CustomData;
            ScanLineCount = readoptions.ScanLineCount;
            MinPassCount = readoptions.MinPassCount;
            ThresholdValue = readoptions.ThresholdValue;
        }
    }
}
