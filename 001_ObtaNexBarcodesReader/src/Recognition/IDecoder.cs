namespace ObtaNex.Barcodes.Reader.Recognition {
    /// <summary>
    /// The rules of one symbology for settling repeated scan-line readings (see
    /// BarcodeCandidate.ResolveMessage).
    /// </summary>
    internal interface IDecoder {
        /// <summary>
        /// The text a raw reading stands for, or null when it does not decode (for example a
        /// wrong check character).
        /// </summary>
        string Decode(string reading);

        /// <summary>
        /// Whether a reading seen often enough may stand when the vote per character fails.
        /// </summary>
        bool AcceptsFrequentReading();

        /// <summary>
        /// The type id of the symbology.
        /// </summary>
        int GetTypeId();
    }
}
