namespace ObtaNex.Barcodes.Reader
{
    /// <summary>
    /// The symbologies a caller can ask BarCodeReader.scanBarCode for; ToReaderType turns each into
    /// its reader flag.
    /// </summary>
    public enum BarCodeType
    {
        CODE128,
        EAN8,
        EAN13,
        UPCA,
        UPCE,
        CODE39,
        CODE39EXTENDED,
        INTERLEAVED2OF5,
        CODABAR,
        DATAMATRIX,
        PDF417,
        QRCODE
    }
}
