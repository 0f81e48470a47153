namespace ObtaNex.Barcodes.Reader.Recognition.Decoding {
    /// <summary>
    /// What a QR format word says: the error-correction level and the mask pattern.
    /// </summary>
    internal class FormatInformation {
        /// <summary>
        /// 0 L, 1 M, 2 Q, 3 H: the order of QrCodeDecoder's block tables. The format word codes the
        /// levels otherwise (01 L, 00 M, 11 Q, 10 H).
        /// </summary>
        internal readonly int ErrorCorrectionLevel;

        internal readonly int MaskPattern;

        /// <summary>
        /// type and bitErrors tell which mask the word was read with and how many of its bits
        /// were corrected; nothing asks for them again.
        /// </summary>
        public FormatInformation(int levelBits, int maskPattern, int type, int bitErrors) {
            ErrorCorrectionLevel = ZXing.QrCode.Internal.ErrorCorrectionLevel.forBits(levelBits).ordinal();
            MaskPattern = maskPattern;
        }

        internal bool IsSameAs(FormatInformation other) {
            return ErrorCorrectionLevel == other.ErrorCorrectionLevel && MaskPattern == other.MaskPattern;
        }
    }
}
