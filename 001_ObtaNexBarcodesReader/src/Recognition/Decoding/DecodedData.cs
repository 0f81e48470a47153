namespace ObtaNex.Barcodes.Reader.Recognition.Decoding {
    /// <summary>
    /// The text of a symbol and, when it is one of several, its structured-append header
    /// (sequence, symbol count, parity).
    /// </summary>
    internal class DecodedData {
        internal readonly string Text;
        internal readonly int[] StructuredAppend;

        public DecodedData(string text, int[] structuredAppend) {
            Text = text;
            StructuredAppend = structuredAppend;
        }
    }
}
