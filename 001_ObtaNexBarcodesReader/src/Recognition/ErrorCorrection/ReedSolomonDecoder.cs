using ZXing.Common.ReedSolomon;

namespace ObtaNex.Barcodes.Reader.Recognition.ErrorCorrection {
    /// <summary>
    /// Reed-Solomon correction of one block of codewords, handed on to ZXing. Type 17 (QR Code),
    /// the only caller, uses the QR field GF(256).
    /// </summary>
    internal class ReedSolomonDecoder {
        private readonly ZXing.Common.ReedSolomon.ReedSolomonDecoder decoder;

        public ReedSolomonDecoder(int typeId) {
            decoder = new ZXing.Common.ReedSolomon.ReedSolomonDecoder(GenericGF.QR_CODE_FIELD_256);
        }

        /// <summary>
        /// Corrects the block in place (dataCount data codewords, then ecCount error-correction
        /// codewords). Returns how many codewords were wrong, or -1 when there are too many to
        /// correct.
        /// </summary>
        internal int Correct(int[] block, int dataCount, int ecCount) {
            int[] received = new int[dataCount + ecCount];
            System.Array.Copy(block, received, received.Length);
            int corrected;
            if (!decoder.decodeWithECCount(received, ecCount, out corrected)) {
                return -1;
            }
            System.Array.Copy(received, block, received.Length);
            return corrected;
        }
    }
}
